Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits BaseWindow

    Protected Friend WithEvents ClVtasNetoFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasImpuestosFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasTotalFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasPdteFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFraRef As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasIDArt2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDenoArt2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasVariante2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasUdMedida2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasUds2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasDto1_2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasDto2_2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasDto3_2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasTotal_2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasLote2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasCaducidad2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasRefAlb As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasPrecio2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasIdPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFechaPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasNetoPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasImpuestosPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasTotalPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasPedidoPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasAlbPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasRefPresup As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasIdPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasFechaPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasNetoPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasImpuestosPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasTotalPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasEstadoPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVtasRefPed As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LstDetallePp As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClPPArticulo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpNombre As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpVariante As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpUdMedida As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpUnidades As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpPrecio As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpDto1 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpDto2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpDto3 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPpImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdTools As System.Windows.Forms.ToolStripDropDownButton
    Protected Friend WithEvents LblTitulo As System.Windows.Forms.ToolStripLabel
    Protected Friend WithEvents LblTipoPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoPortes As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblRiesgo As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TxtTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ChkFirmaSEPA As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents TsVerExtracto As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ChkAccesoWeb As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents TxtPasswordWeb As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtEmailFact As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents ClDtosCaduca As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClArticulosCaduca As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClContactosNotas As Pribeza.WinForms.DGVTextBoxColumn
End Class
End Namespace
