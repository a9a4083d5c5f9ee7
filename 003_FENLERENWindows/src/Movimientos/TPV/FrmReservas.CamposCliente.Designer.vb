Namespace Movimientos.TPV
Partial Class FrmReservas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblApellido1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellido1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblApellido2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellido2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodPostal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodPostal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TPaises As FENLEREN.Data.Maestros.Clientes.Paises
    Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTelefonos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTelefonos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTotal As Pribeza.WinForms.Label
    Friend WithEvents TxtAdelando As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblAdelanto As Pribeza.WinForms.Label
    Friend WithEvents TxtTotal As Pribeza.WinForms.NumericTextBox
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabTickets As BaseControls.CustomTabControl
    Friend WithEvents TbpDatosCliente As System.Windows.Forms.TabPage
    Friend WithEvents TbpCobros As System.Windows.Forms.TabPage
    Friend WithEvents Row00 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TVariantes As Data.Maestros.Articulos.Variantes
    Protected Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents TAlmacenes As Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TTarifas As Data.Maestros.Articulos.Tarifas
    Friend WithEvents LblUds As Pribeza.WinForms.Label
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblReferencia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtReferencia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRegimenIVA As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbRegimenIVA As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TbpObservaciones As TabPage
    Protected Friend WithEvents Row30 As TableLayoutPanel
    Protected Friend WithEvents LblObservacionesPantalla As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesPantalla As BaseControls.TextBox
    Protected Friend WithEvents LblObservacionesImpresora As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As BaseControls.TextBox
    Friend WithEvents LblAlmacen As BaseControls.Label
    Public WithEvents CmdSearchAlmacen As Pribeza.WinForms.SearchButton

End Class
End Namespace
