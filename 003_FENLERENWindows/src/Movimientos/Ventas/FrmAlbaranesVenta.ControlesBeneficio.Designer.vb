Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents ClAlmacen As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TLAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClNombreAlmacen As Pribeza.WinForms.DGVTextBoxColumn

    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator

    Protected Friend WithEvents CmdPrintPreview As ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As ToolStripSplitButton

    Protected Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsClonaAlbaran As ToolStripButton

    Protected Friend WithEvents SecondaryStrip As ToolStrip

    'Beneficio-------------------------------------------------------------------------
    Protected Friend WithEvents Row40 As TableLayoutPanel
    Protected Friend WithEvents Row41 As TableLayoutPanel
    Protected Friend WithEvents LblCosteLinea As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCosteLinea As FENLEREN.Windows.BaseControls.NumericTextBox

    Protected Friend WithEvents LblNetoLinea As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblBenefLinea As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenLineaCoste As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenLineaPvp As FENLEREN.Windows.BaseControls.Label

    Protected Friend WithEvents TxtNetoLinea As FENLEREN.Windows.BaseControls.NumericTextBox


    Protected Friend WithEvents TxtBenefLinea As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenLineaCoste As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenLineaPvp As FENLEREN.Windows.BaseControls.NumericTextBox

    Protected Friend WithEvents Row42 As TableLayoutPanel
    Protected Friend WithEvents LblCosteTotal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCosteTotal As FENLEREN.Windows.BaseControls.NumericTextBox


    Protected Friend WithEvents LblNetoVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblBenefTotal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenCoste As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMargenPvp As FENLEREN.Windows.BaseControls.Label

    Protected Friend WithEvents TxtNetoVenta As FENLEREN.Windows.BaseControls.NumericTextBox

    Protected Friend WithEvents TxtBenefTotal As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenCoste As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenPvp As FENLEREN.Windows.BaseControls.NumericTextBox

    Protected Friend WithEvents Row43 As TableLayoutPanel
    Protected Friend WithEvents LblRiesgoCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoCliente As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblRiesgoAcumulado As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblRiesgoDisponible As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRiesgoAcumulado As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtRiesgoDisponible As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected Friend WithEvents CmdCentimo As FENLEREN.Windows.BaseControls.SpinButton
    Protected Friend WithEvents TxtFechaFra As FENLEREN.Windows.BaseControls.DatePicker

    Protected Friend WithEvents TLAlbVenta As FENLEREN.Data.Movimientos.Almacen.LineasAlbaranesVenta
    Protected Friend WithEvents TAlbaranesVenta As FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta

    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClNumPedido As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TbpTransporte As TabPage
    Protected Friend WithEvents TxtPuntos As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row50 As TableLayoutPanel
    Protected Friend WithEvents Row14 As TableLayoutPanel
    Protected Friend WithEvents LblPuntos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Label2 As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row51 As TableLayoutPanel
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblTransportista As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
