Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms
Imports FENLEREN.Windows.SharedControls
Namespace Maestros.Articulos
    Partial Class FrmArticulos
        Inherits BaseWindow

        Protected Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
        Protected Friend WithEvents LOGeneral As TableLayoutPanel
        Protected Friend WithEvents Row01 As TableLayoutPanel
        Protected Friend WithEvents LblCodigo As BaseControls.Label
        Protected Friend WithEvents LblFamilia As BaseControls.Label
        Protected Friend WithEvents TxtFamilia As BaseControls.TextBox
        Protected Friend WithEvents TFamilias As FENLEREN.Data.Maestros.Articulos.Familias
        Protected Friend WithEvents TxtNombre As BaseControls.TextBox
        Protected Friend WithEvents LblNombre As BaseControls.Label
        Protected Friend WithEvents LblNombreCorto As BaseControls.Label
        Protected Friend WithEvents TxtNombreCorto As BaseControls.TextBox
        Protected Friend WithEvents Row02 As TableLayoutPanel
        Protected Friend WithEvents LblWeb As BaseControls.Label
        Protected Friend WithEvents LblUndMedida As BaseControls.Label
        Protected Friend WithEvents TxtWeb As BaseControls.TextBox
        Protected Friend WithEvents Row04 As TableLayoutPanel
        Protected Friend WithEvents LblCodSubFamilia As BaseControls.Label
        Protected Friend WithEvents LblAviso As BaseControls.Label
        Protected Friend WithEvents LblCreationDate As BaseControls.Label
        Protected Friend WithEvents TxtCodSubFamilia As BaseControls.TextBox
        Protected Friend WithEvents TxtAviso As BaseControls.TextBox
        Protected Friend WithEvents DPCreationDate As Pribeza.WinForms.DatePicker
        Protected Friend WithEvents TxtNombreSubFamilia As BaseControls.TextBox
        Protected Friend WithEvents MainTab As TabControl
        Protected Friend WithEvents TbGeneral As TabPage
        Protected Friend WithEvents TbConfAdicional As TabPage
        Protected Friend WithEvents DGVTarifas As BaseControls.DataGridView
        Protected Friend WithEvents CLArticulo As DGVTextBoxColumn
        Protected Friend WithEvents CLEsCaja As DGVTextBoxColumn
        Protected Friend WithEvents Articulo As DGVTextBoxColumn
        Protected Friend WithEvents Artículo As DGVTextBoxColumn
        Protected Friend WithEvents CLTarifa As DGVTextBoxColumn
        Protected Friend WithEvents ClTarifaUds As DGVNumericColumn
        Protected Friend WithEvents ClTarifaPrecio As DGVNumericColumn
        Protected Friend WithEvents ClTarifaDto As DGVNumericColumn
        Protected Friend WithEvents TTarifasArt As FENLEREN.Data.Maestros.Articulos.TarifasArt
        Protected Friend WithEvents IdText As BaseControls.IDTextBox
        Protected Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
        Protected Friend WithEvents CmbUdMedida As BaseControls.ComboBox
        Protected Friend WithEvents LblIva As BaseControls.Label
        Protected Friend WithEvents CmbIVA As BaseControls.ComboBox
        Protected Friend WithEvents LblNombreSubFamilia As BaseControls.Label
        Protected Friend WithEvents LblNombreFamilia As BaseControls.Label
        Protected Friend WithEvents TxtNombreFamilia As BaseControls.TextBox
        Protected Friend WithEvents TxtPesoUd As BaseControls.NumericTextBox
        Protected Friend WithEvents Row05 As TableLayoutPanel
        Protected Friend WithEvents LblPesoUd As BaseControls.Label
        Protected Friend WithEvents ChkNoStock As Pribeza.WinForms.CheckBox
        Protected Friend WithEvents ChkNoLabel As Pribeza.WinForms.CheckBox
        Protected Friend WithEvents ChkAvisos As Pribeza.WinForms.CheckBox
        Protected Friend WithEvents ChkPorte As Pribeza.WinForms.CheckBox
        Protected Friend WithEvents ChkNoRecargo As Pribeza.WinForms.CheckBox
        Protected Friend WithEvents CmdSubFamilia As Pribeza.WinForms.SearchButton
        Protected Friend WithEvents CmdFamilia As Pribeza.WinForms.SearchButton
        Protected Friend WithEvents ClNombreTarifa As Pribeza.WinForms.DGVTextBoxColumn
        Protected Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    End Class
End Namespace
