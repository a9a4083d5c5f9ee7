Imports Pribeza.Windows
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros

Namespace Movimientos.Compras
    Partial Public Class FrmDevolucionesCompra
        Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Controls definition"

#Region "Tab de Datos de cabecera"

        Protected Friend WithEvents TxtAlmacen As BaseControls.TextBox
        Protected Friend WithEvents TAlmacenes As Data.Maestros.Articulos.Almacenes
        Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
        Protected Friend WithEvents CmdBuscaAlmacen As SearchButton
        Protected Friend WithEvents TProveedores As Data.Maestros.Clientes.Proveedores
        Protected Friend WithEvents TVendedores As Data.Maestros.Otros.Vendedores

        Protected Friend WithEvents LblNombreTarifa As BaseControls.Label
        Protected Friend WithEvents TxtNombreTarifa As BaseControls.TextBox
        Protected Friend WithEvents TxtTarifa As BaseControls.TextBox
        Protected Friend WithEvents LblTarifa As BaseControls.Label
        Protected Friend WithEvents CmdBuscaTarifa As SearchButton
        Protected Friend WithEvents TTarifas As Data.Maestros.Articulos.Tarifas

        Protected Friend WithEvents TxtGasFinan As BaseControls.NumericTextBox


        Protected Friend WithEvents LblGasFinan As BaseControls.Label

        Protected Friend WithEvents MainTabControl As TabControl
        Protected Friend WithEvents TbpDevolucion As TabPage

#End Region

#Region "Tab de Impuestos"

#End Region

#Region "Tab de Documentación asociada"

        Protected Friend WithEvents TbpDocumentacion As TabPage
        Protected Friend WithEvents DcDocumentos As BaseControls.DocumentControl

#End Region

#Region "Columnas de Grid de artículos"

        Protected Friend WithEvents ClNeto As DGVNumericColumn
        Protected Friend WithEvents ClUndMedida As DGVComboBoxColumn
        Protected Friend WithEvents ClVariante As DGVTextBoxColumn
        Protected Friend WithEvents ClNombreVariante As DGVTextBoxColumn
        Protected Friend WithEvents TVariantes As Data.Maestros.Articulos.Variantes


#End Region

#Region "TOTALES"

        Protected Friend WithEvents LblBruto As BaseControls.TotalsTitle
        Protected Friend WithEvents LblImpDtoGen As BaseControls.TotalsTitle
        Protected Friend WithEvents LblImpDtoPp As BaseControls.TotalsTitle
        Protected Friend WithEvents LblLiquido As BaseControls.TotalsTitle
        Protected Friend WithEvents LblImpGasFinan As BaseControls.TotalsTitle

        Protected Friend WithEvents TxtImpuestosEspeciales As BaseControls.NumericTextBox
        Protected Friend WithEvents LblImpuestosEspeciales As BaseControls.TotalsTitle
        Protected Friend WithEvents LblImporteNeto As BaseControls.TotalsTitle

        Protected Friend WithEvents LblImpuestos As BaseControls.TotalsTitle
        Protected Friend WithEvents TxtImporteIRPF As BaseControls.NumericTextBox
        Protected Friend WithEvents LblImporteIRPF As BaseControls.TotalsTitle
        Protected Friend WithEvents TxtImpRappel As BaseControls.NumericTextBox
        Protected Friend WithEvents LblImpRappel As BaseControls.TotalsTitle

#End Region

#Region "Tabs de documentación y gestión de documentación"

        Protected Friend WithEvents MoreDataTabControl As CustomTabControl
        Protected Friend WithEvents TbpDatosGenerales As TabPage
        Protected Friend WithEvents TbpObservaciones As TabPage

        Protected Friend WithEvents Row10 As TableLayoutPanel

        'Datos proveedor
        Protected Friend WithEvents TbpDatosProveedor As TabPage
        Protected Friend WithEvents Row20 As TableLayoutPanel
        Protected Friend WithEvents Row23 As TableLayoutPanel
        Protected Friend WithEvents CmbProvincia As BaseControls.ComboBox
        Protected Friend WithEvents CmbPoblacion As BaseControls.ComboBox
        Protected Friend WithEvents LblCodPostal As BaseControls.Label
        Protected Friend WithEvents LblPoblacion As BaseControls.Label
        Protected Friend WithEvents TxtCodPostal As BaseControls.TextBox
        Protected Friend WithEvents LblProvincia As BaseControls.Label

        Protected Friend WithEvents LblTelefonos As BaseControls.Label
        Protected Friend WithEvents TxtTelefonos As BaseControls.TextBox

        Protected Friend WithEvents Row21 As TableLayoutPanel
        Protected Friend WithEvents TxtNif As BaseControls.TextBox
        Protected Friend WithEvents LblNif As BaseControls.Label
        Protected Friend WithEvents LblNombre As BaseControls.Label
        Protected Friend WithEvents LblApellido1 As BaseControls.Label
        Protected Friend WithEvents LblApellido2 As BaseControls.Label
        Protected Friend WithEvents TxtNombre As BaseControls.TextBox

#End Region

#End Region

    End Class
End Namespace
