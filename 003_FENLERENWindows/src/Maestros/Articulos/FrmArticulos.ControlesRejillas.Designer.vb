Namespace Maestros.Articulos
Partial Public Class FrmArticulos
    Inherits Components.BaseWindow

    Protected Friend WithEvents TTiposArticulo As Data.Maestros.Articulos.TiposArticulo
    Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Protected Friend WithEvents TModelos As Data.Maestros.Articulos.Modelos
    Protected Friend WithEvents ChkUsaDescripcionExtendida As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkBloqueoAutoventa As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkBloqueoPreventa As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents RbgObsoleto As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents TxtComision As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtMargenMinimo As BaseControls.NumericTextBox
    Protected Friend WithEvents TxtStockDisponible As BaseControls.NumericTextBox
    Protected Friend WithEvents LblComision As BaseControls.Label
    Protected Friend WithEvents LblMargenMinimo As BaseControls.Label
    Protected Friend WithEvents LblStockDisponible As BaseControls.Label
    Protected Friend WithEvents TUdMedida As Data.Maestros.Articulos.ArticulosUdMedida
    Protected Friend WithEvents Row06 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents DgvUdMedida As BaseControls.DataGridView
    Protected Friend WithEvents ClUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClFactorConversion As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents DgvCodBarras As BaseControls.DataGridView
    Protected Friend WithEvents ClCodBarras As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCodBarrasUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClCodBarrasUds As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents DgvImpEsp As BaseControls.DataGridView
    Protected Friend WithEvents DgvImpuestoEsp As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents DlgImpEspNombre As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents DgvImpEspImporte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents LblUdMedida As BaseControls.DgvTitle
    Protected Friend WithEvents LblCodBarras As BaseControls.DgvTitle
    Protected Friend WithEvents LblImpEsp As BaseControls.DgvTitle
    Protected Friend WithEvents TImpEsp As Data.Maestros.Articulos.ImpuestosEspeciales
    Protected Friend WithEvents TImpEspArt As Data.Maestros.Articulos.ImpuestosEspArt
    Protected Friend WithEvents LblTarifas As BaseControls.DgvTitle
    Protected Friend WithEvents ClTarifaUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClTarifaNeto As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClMargenPV As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClMargenPM As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents LblArticAlmacen As BaseControls.DgvTitle
    Protected Friend WithEvents LblFidelizacion As BaseControls.DgvTitle
    Protected Friend WithEvents DgvFidelizacion As BaseControls.DataGridView
    Protected Friend WithEvents ClFidDesde As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClFidHasta As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClFidUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClFidUnidades As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClFidPuntos As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents LblProvArt As BaseControls.DgvTitle
    Protected Friend WithEvents DgvProvArt As BaseControls.DataGridView
    Protected Friend WithEvents ClProvProveedor As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClProvNombreFiscal As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClProvReferencia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClProvDescripcion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TArtFid As Data.Maestros.Articulos.ArticulosFidelizacion
    Protected Friend WithEvents TArtProv As Data.Maestros.Articulos.ArticulosProveedor
    Protected Friend WithEvents TbpDocumentos As System.Windows.Forms.TabPage
    Protected Friend WithEvents DocumentControl1 As BaseControls.DocumentControl
    Protected Friend WithEvents LstVariantes As BaseControls.ListView
    Protected Friend WithEvents TsVariantes As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents LblVariantes As System.Windows.Forms.ToolStripLabel
End Class
End Namespace
