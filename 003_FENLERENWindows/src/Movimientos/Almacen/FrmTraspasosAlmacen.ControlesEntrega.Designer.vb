Namespace Movimientos.Almacen
Partial Class FrmTraspasosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents Row12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtAlmacenDestino As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtAlmacenDestinoNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdBuscaAlmacenDestino As Pribeza.WinForms.SearchButton
    Friend WithEvents LblFPagoNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Label4 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblRevisor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtRevisor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblAlmacen As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtAlmacenOrigen As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtAlmacenOrigenNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdBuscaAlmacenOrigen As Pribeza.WinForms.SearchButton
    Friend WithEvents LblAlmacenNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Friend WithEvents TAlmacenesOrigen As FENLEREN.Data.Maestros.Articulos.Almacenes
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Friend WithEvents TAlmacenesDestino As FENLEREN.Data.Maestros.Articulos.Almacenes
    Friend WithEvents ClCoste As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TsbVaciarAlm As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbcDatosTraspaso As FENLEREN.Windows.BaseControls.CustomTabControl
    Friend WithEvents TbpDatosGenerales As System.Windows.Forms.TabPage
    Friend WithEvents TbpDireccionEntrega As System.Windows.Forms.TabPage
    Friend WithEvents TbpDepositoCliente As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row50 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row53 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblPaquetes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPaquetes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPeso As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPeso As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblDomicilioEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilioEnvio As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row51 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtTransportista As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelfTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTransportista As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTelfTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row54 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdSearchPoblacionEnvio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblCodPostalEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCodPostalEnvio As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionEnvio As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaEnvio As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisEnvio As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPoblacionEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblProvinciaEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPaisEnvio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row02 As TableLayoutPanel
    Protected Friend WithEvents TxtTelfDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblTelfDelegacion As BaseControls.Label
    Protected Friend WithEvents TxtNombreDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblNombreDelegacion As BaseControls.Label
    Protected Friend WithEvents CmdBuscaDelegacion As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblDelegacion As BaseControls.Label
End Class
End Namespace
