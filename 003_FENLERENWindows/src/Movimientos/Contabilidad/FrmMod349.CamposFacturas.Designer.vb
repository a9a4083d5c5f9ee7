Namespace Movimientos.Contabilidad
    Partial Class FrmMod349
        Inherits FENLEREN.Windows.Components.BaseWindow

        Friend WithEvents CmbPeriodo As FENLEREN.Windows.BaseControls.ComboBox

        Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblPeriodo As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
        Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents LblModelo349 As System.Windows.Forms.Label
        Friend WithEvents DatePicker1 As FENLEREN.Windows.BaseControls.DatePicker
        Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
        Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
        Friend WithEvents TbpLiquidacion As System.Windows.Forms.TabPage
        Friend WithEvents TbpFacturas As System.Windows.Forms.TabPage
        Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents LblFacturasEmitidas As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents LblFacturasRecibidas As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents LstEmitidas As FENLEREN.Windows.BaseControls.ListView
        Friend WithEvents ClEmision As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFraEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFechaEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFechaOperacion As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClLsCliente As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClNombreCliente As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRegimenEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClTipoEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClBaseEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClReqEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCuotaEmitida As System.Windows.Forms.ColumnHeader
        Friend WithEvents LstRecibidas As FENLEREN.Windows.BaseControls.ListView
        Friend WithEvents ClRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFraRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFechaRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFechaValor As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClFechaContable As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClTipoTercero As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClLsProveedor As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClNombreProveedor As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRegimenRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClTipoRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClBaseRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClReqRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCuotaRecibida As System.Windows.Forms.ColumnHeader
        Friend WithEvents CmbTipoDeclaracion As BaseControls.ComboBox
        Friend WithEvents LblTipoDeclaracion As BaseControls.Label
        Friend WithEvents TModelo349 As Data.Movimientos.Contabilidad.Modelo349
        Friend WithEvents LblEntregas As Pribeza.WinForms.Label
        Friend WithEvents TxtTTTAdquisiciones As Pribeza.WinForms.Label
        Friend WithEvents LblTotal As Pribeza.WinForms.Label
        Friend WithEvents TxtTTTA As Pribeza.WinForms.NumericTextBox
        Friend WithEvents TxtTotal As Pribeza.WinForms.NumericTextBox
        Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
        Friend WithEvents LblLeyenda2 As Pribeza.WinForms.Label
        Friend WithEvents LblLeyenda1 As Pribeza.WinForms.Label
        Friend WithEvents DgvOperadores As BaseControls.DataGridView
        Friend WithEvents TDetalleOperadores349 As Data.Movimientos.Contabilidad.DetalleOperadores349
        Friend WithEvents ClNumero As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClNombre As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClCdPais As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClDescPais As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents Tpaises As Data.Maestros.Clientes.Paises
        Friend WithEvents ClApellidos As Pribeza.WinForms.DGVTextBoxColumn
    End Class
End Namespace
