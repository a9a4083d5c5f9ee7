Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    Protected Friend WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblNombreTarifa As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtID As FENLEREN.Windows.BaseControls.IDTextBox
    Protected Friend WithEvents TEmpresas As FENLEREN.Data.MainTables.Empresas
    Protected Friend WithEvents TbpContabilidad As System.Windows.Forms.TabPage
    Protected Friend WithEvents RbLoteAutomatico As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents ChkFechaCad As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkUsaLote As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkRoturaStock As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents GbOpcDefectoGeneral As System.Windows.Forms.GroupBox
    Protected Friend WithEvents LblPersonaContacto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPersonaContacto As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTelfContacto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents txtTelfContacto As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents ChkUdMedida As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkVariantes As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkAlmacenPorLinea As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents TxtSeriePresupVenta As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSeriePresupVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSerieAlbCompra As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSerieAlbCompra As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSeriePedCompra As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSeriePedCompra As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSerieDevCompra As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSerieDevCompra As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSerieFactVenta As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSerieFactVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSerieAlbVenta As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSerieAlbVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSeriePedVenta As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSeriePedVenta As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents RbTipoNombreFiscal As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Protected Friend WithEvents RbDtosEnLinea As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents ChkUbicacion As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents LblRegMercantil As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtRegistroMercantil As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents ImgLogotipo As System.Windows.Forms.PictureBox
    Protected Friend WithEvents LblLOPD As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtLopd As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents PnLogotipo As System.Windows.Forms.Panel
    Protected Friend WithEvents ToolLogotipo As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents CmdOpenLogotipo As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdDeleteLogotipo As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents LblLogotipo As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ChkLongitudFijaArticulo As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents GbComportamientos As System.Windows.Forms.GroupBox
    Protected Friend WithEvents RbgFechaFactRecb As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents LblPgcChars As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPgcChars As Pribeza.WinForms.NumericUpdown
    Protected Friend WithEvents TbpCuentasCont As System.Windows.Forms.TabPage
    Protected Friend WithEvents TlpCuentasContables As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
