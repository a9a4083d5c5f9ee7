Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Contabilidad", "Libro de Facturas Emitidas")> _
Partial Class FrmFacturasEmitidas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpFactura As System.Windows.Forms.TabPage
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaOperacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtFechaOperacion As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblComentario As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtComentario As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents DgvDetalle As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClIVA As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreIVA As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents LblApuntes As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LstApuntes As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClRecentNumEmi As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentFechaOpe As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentNombreFiscal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentComentario As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentBase As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentReq As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentAsiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents TFactEmi As FENLEREN.Data.Movimientos.Contabilidad.FacturasEmitidas
    Friend WithEvents TDetallesFactura As FENLEREN.Data.Movimientos.Contabilidad.DetalleFactEmi
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtAsiento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblAsiento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblSII As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtSII As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblLiquidacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblRegimenIVA As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipoFactura As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblContabilizar As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TbpDatos As System.Windows.Forms.TabPage
    Friend WithEvents TxtFactura As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblFactura As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbRegimenIva As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbTipoFactura As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbContabilizar As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TxtLiquidacion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents ClBase As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClImpIVA As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClImpReq As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClRetencion As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClIRPF As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPortes As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClDtoPp As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClRappel As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClCCoste As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TIvas As FENLEREN.Data.Maestros.Tesoreria.Impuestos
    Friend WithEvents Row20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblApellido1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellido1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblApellido2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellido2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTelefonos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTelefonos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCodPostal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodPostal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblDatosFiscales As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents ClRecentNumFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClRecentTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImpTotal As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsBorraConta As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdShowAsiento As Pribeza.WinForms.SearchButton
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmbPeriodo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TxtTotal As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblTotal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TMod303Lite As FENLEREN.Data.Movimientos.Contabilidad.Modelo303Lite
    Friend WithEvents TsbExtracto As ToolStripButton
    Friend WithEvents LblDesdeFra As BaseControls.Label
    Friend WithEvents TxtDesdeFra As BaseControls.TextBox
    Friend WithEvents LblHastaFra As BaseControls.Label
    Friend WithEvents TxtHastaFra As BaseControls.TextBox
    Friend WithEvents LblRecuento As BaseControls.Label
    Friend WithEvents TxtRecuento As BaseControls.NumericTextBox
    Friend WithEvents LblTipoNif As BaseControls.Label
    Friend WithEvents CmbTipoNif As BaseControls.ComboBox
    Friend WithEvents ClDesglose As Pribeza.WinForms.DGVComboBoxColumn
End Class
End Namespace
