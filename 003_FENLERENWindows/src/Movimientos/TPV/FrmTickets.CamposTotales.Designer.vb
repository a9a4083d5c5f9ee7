Namespace Movimientos.TPV
Partial Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents LblTotal As Pribeza.WinForms.Label
    Friend WithEvents TxtCambio As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblCambio As Pribeza.WinForms.Label
    Friend WithEvents TxtTotal As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblPendiente As Pribeza.WinForms.Label
    Friend WithEvents TxtPendiente As Pribeza.WinForms.NumericTextBox
    Public WithEvents PnAnticipo As System.Windows.Forms.Panel
    Friend WithEvents LblAnticipo As Pribeza.WinForms.Label
    Friend WithEvents TxtAnticipo As Pribeza.WinForms.NumericTextBox
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel


    Friend WithEvents TabTickets As BaseControls.CustomTabControl
    Friend WithEvents TbpDatosCliente As System.Windows.Forms.TabPage
    Friend WithEvents TbpCobros As System.Windows.Forms.TabPage

    Friend WithEvents Row00 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Protected Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClDto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Public WithEvents PnEntrega As System.Windows.Forms.Panel
    Friend WithEvents TxtEntrega As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblEntrega As Pribeza.WinForms.Label
    Friend WithEvents TxtVales As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblVales As Pribeza.WinForms.Label
    Friend WithEvents TxtTalon As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblTalon As Pribeza.WinForms.Label
    Friend WithEvents TxtTarjeta As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblTarjeta As Pribeza.WinForms.Label
    Friend WithEvents TxtOtros As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblOtros As Pribeza.WinForms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanelLabels As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelText As System.Windows.Forms.FlowLayoutPanel


    Friend WithEvents LblUds As Pribeza.WinForms.Label
    Friend WithEvents LblPagado As Pribeza.WinForms.Label
    Friend WithEvents TxtPagado As Pribeza.WinForms.NumericTextBox
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtTarifa As BaseControls.TextBox
    Friend WithEvents LblTarifa As BaseControls.Label
    Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
    Friend WithEvents LblNombreTarifa As BaseControls.Label
    Friend WithEvents LblReferencia As BaseControls.Label
    Friend WithEvents TxtReferencia As BaseControls.TextBox
    Friend WithEvents LblPais As BaseControls.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRegimenIVA As BaseControls.Label
    Protected Friend WithEvents CmbRegimenIVA As BaseControls.ComboBox
    Protected Friend WithEvents CmbPais As BaseControls.ComboBox
    Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents Row30 As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
