Namespace Maestros.Produccion
Partial Class FrmFormulasEscandallo
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents TbGeneral As System.Windows.Forms.TabControl
    Friend WithEvents TbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Friend WithEvents DocumentControl As BaseControls.DocumentControl
    Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Friend WithEvents LblCodigo As BaseControls.Label
    Friend WithEvents LblDescripcion As BaseControls.Label
    Friend WithEvents TFormulas As Data.Maestros.Produccion.FormulasEscandallo
    Friend WithEvents TxtDescripcion As BaseControls.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblArticulo As BaseControls.Label
    Friend WithEvents TxtArticulo As BaseControls.TextBox
    Friend WithEvents CmdSearchArticulo As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchVariante As Pribeza.WinForms.SearchButton
    Friend WithEvents LblDescripcionArticulo As BaseControls.Label
    Friend WithEvents LblVariante As BaseControls.Label
    Friend WithEvents LblDescripcionVariante As BaseControls.Label
    Friend WithEvents TxtDescripcionArticulo As BaseControls.TextBox
    Friend WithEvents TxtVariante As BaseControls.TextBox
    Friend WithEvents TxtDescripcionVariante As BaseControls.TextBox
    Friend WithEvents TArticulosFabricar As Data.Maestros.Articulos.Articulos
    Friend WithEvents TVariantesFabricar As Data.Maestros.Articulos.Variantes
    Friend WithEvents CmbUndMedida As BaseControls.ComboBox
    Friend WithEvents LblUndMedida As BaseControls.Label
    Friend WithEvents TxtCatOperario As BaseControls.TextBox
    Friend WithEvents TxtDescripcionCatOperario As BaseControls.TextBox
    Friend WithEvents TxtTipoMaquina As BaseControls.TextBox
    Friend WithEvents TxtDescripcionTipoMaquina As BaseControls.TextBox
    Friend WithEvents TxtPiezasHora As BaseControls.NumericTextBox
    Friend WithEvents CmdSearchOperario As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchMaquina As Pribeza.WinForms.SearchButton
    Friend WithEvents LblCatOperario As BaseControls.Label
    Friend WithEvents LblDescripcionCatOperario As BaseControls.Label
    Friend WithEvents LblTipoMaquina As BaseControls.Label
    Friend WithEvents LblDescripcionTipoMaquina As BaseControls.Label
    Friend WithEvents LblPiezasHora As BaseControls.Label
    Friend WithEvents PnOpciones As System.Windows.Forms.Panel
    Friend WithEvents ChkImprimir As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkVarianteVariable As Pribeza.WinForms.CheckBox
    Friend WithEvents DgvTitleMateriasPrimas As BaseControls.DgvTitle
    Friend WithEvents DgvTitleSubProductos As BaseControls.DgvTitle
    Friend WithEvents DGVMateriasPrimas As BaseControls.DataGridView
    Friend WithEvents TCategorias As Data.Maestros.Otros.CategoriasOperario
    Friend WithEvents TTipoMaquinas As Data.Maestros.Produccion.TipoMaquinas
    Friend WithEvents TEscandallo As Data.Maestros.Produccion.MateriasEscandallo
    Friend WithEvents TSubProducto As Data.Maestros.Produccion.SubProductoEscandallo
    Friend WithEvents ClMPArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClMPDescripcionArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClMPVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClMPDescripcionVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClMPUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClMPUnidades As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMPVarianteVariable As Pribeza.WinForms.DGVCheckBoxColumn
    Friend WithEvents DGVSubProductos As BaseControls.DataGridView
    Friend WithEvents ClSPArticulo As Pribeza.WinForms.DGVTextBoxColumn

End Class
End Namespace
