Namespace Movimientos.TPV
Partial Class FrmTickets
    Inherits Components.BaseWindow

    Public WithEvents TArticulos As Data.Maestros.Articulos.Articulos
    Public WithEvents TClientes As Data.Maestros.Clientes.Clientes
    Public WithEvents TVendedores As Data.Maestros.Otros.Vendedores
    Public WithEvents SecondaryStrip As ToolStrip
    Public WithEvents ClCajaPago As System.Windows.Forms.ColumnHeader
    Public WithEvents TVales As Data.Movimientos.Tesoreria.Vales
    Public WithEvents TUsoVales As Data.Movimientos.Tesoreria.ValesUso
    Public WithEvents ClTipoIVA As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Public WithEvents MainTab As System.Windows.Forms.TabControl
    Public WithEvents TpbTicket As System.Windows.Forms.TabPage
    Public WithEvents CmdParking As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbpParking As System.Windows.Forms.TabPage
    Public WithEvents TbParkingLayout As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblParking As Windows.BaseControls.Label
    Public WithEvents LstParking As Windows.BaseControls.ListView
    Public WithEvents ClFechaParking As System.Windows.Forms.ColumnHeader
    Public WithEvents ClVendedorParking As System.Windows.Forms.ColumnHeader
    Public WithEvents ClFicalParking As System.Windows.Forms.ColumnHeader
    Public WithEvents ClImporteParking As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClComercialParking As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDtoRedondeo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents LblDtoRedondeo As Windows.BaseControls.Label
    Public WithEvents TxtDtoRedondeo As Windows.BaseControls.NumericTextBox
    Public WithEvents TsAlbaranar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TEntregas As Data.Movimientos.Tesoreria.Entregas
    Friend WithEvents LblTJDto As Windows.BaseControls.Label
    Friend WithEvents LblNombreTarjeta As Windows.BaseControls.Label
    Friend WithEvents TxtTjDto As Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreTarjeta As Windows.BaseControls.TextBox
    Friend WithEvents TTjDto As Data.Maestros.Otros.TarjetasDescuento
    Public WithEvents CmdSearchTjtDto As Pribeza.WinForms.SearchButton
    Friend WithEvents TbDatosCliente As TableLayoutPanel
    Friend WithEvents Row21 As TableLayoutPanel
    Friend WithEvents LblNombreCliente As Windows.BaseControls.Label
    Friend WithEvents TxtNombre As Windows.BaseControls.TextBox
    Friend WithEvents LblApellido1 As Windows.BaseControls.Label
    Friend WithEvents TxtApellido1 As Windows.BaseControls.TextBox
    Friend WithEvents LblApellido2 As Windows.BaseControls.Label
    Friend WithEvents TxtApellido2 As Windows.BaseControls.TextBox
    Friend WithEvents Row22 As TableLayoutPanel
    Friend WithEvents LblDomicilio As Windows.BaseControls.Label
    Friend WithEvents TxtDomicilio As Windows.BaseControls.TextBox
    Friend WithEvents LblNombreComercial As Windows.BaseControls.Label
    Friend WithEvents TxtNombreComercial As Windows.BaseControls.TextBox
    Friend WithEvents Row23 As TableLayoutPanel
    Friend WithEvents LblCodPostal As Windows.BaseControls.Label
    Friend WithEvents TxtCodPostal As Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents LblPoblacion As Windows.BaseControls.Label
    Friend WithEvents CmbPoblacion As Windows.BaseControls.ComboBox
    Friend WithEvents LblProvincia As Windows.BaseControls.Label
    Friend WithEvents CmbProvincia As Windows.BaseControls.ComboBox
    Friend WithEvents TPaises As Data.Maestros.Clientes.Paises
    Friend WithEvents TxtNif As Windows.BaseControls.TextBox
    Friend WithEvents LblNif As Windows.BaseControls.Label
    Friend WithEvents LblTelefonos As Windows.BaseControls.Label
    Friend WithEvents TxtTelefonos As Windows.BaseControls.TextBox
End Class
End Namespace
