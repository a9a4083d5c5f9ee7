Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data.Maestros.Clientes
Namespace Movimientos.Contabilidad
Partial Class FrmFacturasRecibidas
    Inherits Components.BaseWindow

    Protected Friend WithEvents ClRetencion As DGVNumericColumn
    Protected Friend WithEvents ClIRPF As DGVNumericColumn
    Protected Friend WithEvents ClPortes As DGVNumericColumn
    Protected Friend WithEvents ClDtoPp As DGVNumericColumn
    Protected Friend WithEvents ClNoDeducible As DGVNumericColumn
    Protected Friend WithEvents ClCCoste As DGVTextBoxColumn
    Protected Friend WithEvents TIvas As Fenleren.Data.Maestros.Tesoreria.Impuestos
    Protected Friend WithEvents Row20 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblNombre As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombre As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNif As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNif As Windows.BaseControls.Label
    Protected Friend WithEvents LblApellido1 As Windows.BaseControls.Label
    Protected Friend WithEvents TxtApellido1 As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblApellido2 As Windows.BaseControls.Label
    Protected Friend WithEvents TxtApellido2 As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row22 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblDomicilio As Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilio As Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelefonos As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelefonos As Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreComercial As Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreComercial As Windows.BaseControls.TextBox
    Protected Friend WithEvents Row23 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmbPais As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPais As Windows.BaseControls.Label
    Protected Friend WithEvents LblCodPostal As Windows.BaseControls.Label
    Protected Friend WithEvents TxtCodPostal As Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchPobla As SearchButton
    Protected Friend WithEvents LblPoblacion As Windows.BaseControls.Label
    Protected Friend WithEvents CmbPoblacion As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblProvincia As Windows.BaseControls.Label
    Protected Friend WithEvents CmbProvincia As Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblDatosFiscales As Windows.BaseControls.DgvTitle
    Protected Friend WithEvents ClRecentNumFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentTotal As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImpTotal As DGVNumericColumn

    Protected Friend WithEvents TPoblaciones As Poblaciones

    Protected Friend WithEvents TProveedores As Proveedores
    Protected Friend WithEvents TDetalleFacturas As Fenleren.Data.Movimientos.Contabilidad.DetalleFactRecb
    Protected Friend WithEvents TFacturasRecibidas As Fenleren.Data.Movimientos.Contabilidad.FacturasRecibidas
    Protected Friend WithEvents TxtNumDocumento As Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNumDocumento As Windows.BaseControls.Label
    Protected Friend WithEvents LblFechaContable As Windows.BaseControls.Label
    Protected Friend WithEvents TxtFechaContable As Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblTipoTercero As Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoTercero As Windows.BaseControls.ComboBox
    Protected Friend WithEvents TAsientos As Fenleren.Data.Movimientos.Contabilidad.Asientos
    Protected Friend WithEvents ClRecentTipoProveedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Protected Friend WithEvents DocumentControl1 As DocumentControl
    Protected Friend WithEvents Row24 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblNumDoc_DA As Windows.BaseControls.Label
    Protected Friend WithEvents TxtAsiento_DA As Windows.BaseControls.TextBox
End Class
End Namespace
