Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.FENLEREN.Windows.Components.BlockableForm("Contabilidad","Período medio de pago a proveedores")> _
Partial Class DlgPeriodoMedioPago
	Inherits Pribeza.Language.LanguageForm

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

	Friend WithEvents MainToolStip As System.Windows.Forms.ToolStrip
	Friend WithEvents CmdGenerar As System.Windows.Forms.ToolStripButton
	Friend WithEvents CmdSalir As System.Windows.Forms.ToolStripButton
	Friend WithEvents TCPrincipal As System.Windows.Forms.TabControl
	Friend WithEvents TPCalculo As System.Windows.Forms.TabPage
	Friend WithEvents TPDatosActual As System.Windows.Forms.TabPage
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LblEjerAnt As System.Windows.Forms.Label
	Friend WithEvents LblEjerActual As System.Windows.Forms.Label
	Friend WithEvents LbLPrincipal1 As System.Windows.Forms.Label
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents LblPagosPendAnt As System.Windows.Forms.Label
	Friend WithEvents LblPagosRAnt As System.Windows.Forms.Label
	Friend WithEvents LblPagosPAct As System.Windows.Forms.Label
	Friend WithEvents LblPagosRAct As System.Windows.Forms.Label
	Friend WithEvents LblRatioBAnt As System.Windows.Forms.Label
	Friend WithEvents LblRatioAAnt As System.Windows.Forms.Label
	Friend WithEvents LblPeriodoAnt As System.Windows.Forms.Label
	Friend WithEvents LblRatioBAct As System.Windows.Forms.Label
	Friend WithEvents LblRatioAAct As System.Windows.Forms.Label
	Friend WithEvents LblPeriodoAct As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents MainLayoutDatos As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents DgvPendAct As Pribeza.WinForms.DGV
	Friend WithEvents ClReciboPendAct As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClDiasPendAct As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClImportePendAct As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClPendPendAct As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClFechaPendAct As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents ClFactPendAct As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClFVencPendAct As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents DgvPagadoAct As Pribeza.WinForms.DGV
	Friend WithEvents ClReciboPagadoAct As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClDiasPagadoAct As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClImpPagadoAct As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClPagPagadoAct As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClFechaPagadoAct As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents ClFacturaPagadoAct As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClFVtoPagadoAct As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents MainLayoutCalculo As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents ClNombrePagAct As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClNombrePendAct1 As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents LblEjercicio As System.Windows.Forms.Label
	Friend WithEvents PnFormula1 As System.Windows.Forms.Panel
	Friend WithEvents TxtEjercicio As System.Windows.Forms.Label
	Friend WithEvents PnFormula3 As System.Windows.Forms.Panel
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents PnFormula2 As System.Windows.Forms.Panel
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents LblA2 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents LblEqual1 As System.Windows.Forms.Label
	Friend WithEvents LblB1 As System.Windows.Forms.Label
	Friend WithEvents LblA1 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents LblPagadosAct As System.Windows.Forms.Label
	Friend WithEvents LblPendientesActual As System.Windows.Forms.Label
	Friend WithEvents TPDatosAnterior As System.Windows.Forms.TabPage
	Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents DgvPagadoAnt As Pribeza.WinForms.DGV
	Friend WithEvents ClReciboPagadoAnt As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClDiasPagadoAnt As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClImpPagadoAnt As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClPagPagadoAnt As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClNombrePagadoAnt As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClFechaPagadoAnt As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents ClFactPagadoAnt As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClFVtoPagadoAnt As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents LblPagadosAnt As System.Windows.Forms.Label
	Friend WithEvents DgvPendAnt As Pribeza.WinForms.DGV
	Friend WithEvents ClReciboPendAnt As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClDiasPendAnt As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClImpPendAnt As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClPendPendAnt As Pribeza.WinForms.DGVNumericColumn
	Friend WithEvents ClNombrePendAnt As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClFechaPendAnt As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents ClFacturaPendAnt As Pribeza.WinForms.DGVTextBoxColumn
	Friend WithEvents ClFVtoPendAnt As Pribeza.WinForms.DGVDatePickerColumn
	Friend WithEvents LblPendientesAnterior As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
End Namespace
