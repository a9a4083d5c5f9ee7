Namespace Maestros.Articulos
Partial Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell18 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell24 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell23 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell34 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell33 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Me.TxtNombreSubFamilia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodSubFamilia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TSubFamilias = New FENLEREN.Data.Maestros.Articulos.SubFamilias()
        Me.TxtNombreProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.ClNombreTarifa = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreMarca = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreFamilia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTipo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreModelo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreAtributo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.DlgImpEspNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreLineaNegocio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClProvNombreFiscal = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClEtqNombreFiscal = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreArancel = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.LOGeneral = New System.Windows.Forms.TableLayoutPanel()
        Me.DGVTarifas = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.CLTarifa = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        Me.ClTarifaUdMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClTarifaUds = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClTarifaPrecio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClTarifaDto = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClTarifaNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClMargenPV = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClMargenPM = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClTarifaFecha = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.TTarifasArt = New FENLEREN.Data.Maestros.Articulos.TarifasArt()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbIVA = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Label3 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblIva = New FENLEREN.Windows.BaseControls.Label()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbUdMedida = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.IdText = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.CmbUdMedidaCompra = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbUdMedidaVenta = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblUndMedida = New FENLEREN.Windows.BaseControls.Label()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreMarca = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMarca = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreSubFamilia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodSubFamilia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreFamilia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFamilia = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdMarca = New Pribeza.WinForms.SearchButton()
        Me.TxtMarca = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TMarcas = New FENLEREN.Data.Maestros.Articulos.Marcas()
        Me.CmdSubFamilia = New Pribeza.WinForms.SearchButton()
        Me.CmdFamilia = New Pribeza.WinForms.SearchButton()
        Me.TxtFamilia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFamilias = New FENLEREN.Data.Maestros.Articulos.Familias()
        Me.LblTarifas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdProveedor = New Pribeza.WinForms.SearchButton()
        Me.TxtTipo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTiposArticulo = New FENLEREN.Data.Maestros.Articulos.TiposArticulo()
        Me.LblCodProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchTipo = New Pribeza.WinForms.SearchButton()
        Me.LblModelo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtModelo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TModelos = New FENLEREN.Data.Maestros.Articulos.Modelos()
        Me.CmdSearchModelo = New Pribeza.WinForms.SearchButton()
        Me.LblNombreModelo = New FENLEREN.Windows.BaseControls.Label()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.DPCreationDate = New Pribeza.WinForms.DatePicker()
        Me.CmdWeb = New Pribeza.WinForms.SearchButton()
        Me.LblCreationDate = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtWeb = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblWeb = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPesoUd = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPesoUd = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtComision = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtMargenMinimo = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtStockDisponible = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblComision = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMargenMinimo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblStockDisponible = New FENLEREN.Windows.BaseControls.Label()
        Me.LblReferencia = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtReferencia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOpciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.RbgLote = New Pribeza.WinForms.RadioBoxGroup()
        Me.RbgObsoleto = New Pribeza.WinForms.RadioBoxGroup()
        Me.LblAtributos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvAtributos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClAtributo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TAtributos = New FENLEREN.Data.Maestros.Articulos.Atributos()
        Me.ClValorAtributo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TDetalleAtributos = New FENLEREN.Data.Maestros.Articulos.ArticulosAtributos()
        Me.FlowLayoutPanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.ChkNoStock = New Pribeza.WinForms.CheckBox()
        Me.ChkAvisos = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoPreventa = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoAutoventa = New Pribeza.WinForms.CheckBox()
        Me.ChkUsaDescripcionExtendida = New Pribeza.WinForms.CheckBox()
        Me.ChkTextoVariable = New Pribeza.WinForms.CheckBox()
        Me.ChkNoRecargo = New Pribeza.WinForms.CheckBox()
        Me.ChkPorte = New Pribeza.WinForms.CheckBox()
        Me.ChkNoLabel = New Pribeza.WinForms.CheckBox()
        Me.Row06 = New System.Windows.Forms.TableLayoutPanel()
        Me.DgvUdMedida = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClUdMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClFactorConversion = New Pribeza.WinForms.DGVNumericColumn()
        Me.TUdMedida = New FENLEREN.Data.Maestros.Articulos.ArticulosUdMedida()
        Me.DgvCodBarras = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClCodBarras = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCodBarrasUdMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClCodBarrasUds = New Pribeza.WinForms.DGVNumericColumn()
        Me.TCodBarras = New FENLEREN.Data.Maestros.Articulos.CodBarras()
        Me.DgvImpEsp = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.DgvImpuestoEsp = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TImpEsp = New FENLEREN.Data.Maestros.Articulos.ImpuestosEspeciales()
        Me.DgvImpEspImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.TImpEspArt = New FENLEREN.Data.Maestros.Articulos.ImpuestosEspArt()
        Me.LblUdMedida = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblCodBarras = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblImpEsp = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.RowNovo = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreCorto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombreCorto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblLineaNegocio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtLineaNegocio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TLineasNegocio = New FENLEREN.Data.Maestros.Articulos.LineasNegocio()
        Me.CmdSearchLineaNegocio = New Pribeza.WinForms.SearchButton()
        Me.LblNombreLineaNegocio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAviso = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblAviso = New FENLEREN.Windows.BaseControls.Label()
        Me.ClStockFisico = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockARecibir = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockReservado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockPMP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcAlbaran = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcUnidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcPrecio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcDto1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcDto2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcDto3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcDestino = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcAlbaran = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcUnidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcPrecio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcDto1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcDto2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcDto3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcPvpOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcPvpDestino = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvAlbaran = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvComercial = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvUnidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvPrecio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvDto1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvDto2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvDto3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvAlbaran = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvUnidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvPrecio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvDto1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvDto2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvDto3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvPNeto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvReferencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CLEsCaja = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CLArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.Articulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.MainTab = New System.Windows.Forms.TabControl()
        Me.TbGeneral = New System.Windows.Forms.TabPage()
        Me.TbConfAdicional = New System.Windows.Forms.TabPage()
        Me.ConfigTableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.DgvArticAlmacen = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClAlmacenArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.ClUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUdsMinimas = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClUdsMaximas = New Pribeza.WinForms.DGVNumericColumn()
        Me.TArtAlmacen = New FENLEREN.Data.Maestros.Articulos.ArticulosAlmacen()
        Me.LblArticAlmacen = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblFidelizacion = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvFidelizacion = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClFidDesde = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFidHasta = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFidUdMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClFidUnidades = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClFidPuntos = New Pribeza.WinForms.DGVNumericColumn()
        Me.TArtFid = New FENLEREN.Data.Maestros.Articulos.ArticulosFidelizacion()
        Me.LblProvArt = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvProvArt = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClProvProveedor = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClProvReferencia = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClProvDescripcion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArtProv = New FENLEREN.Data.Maestros.Articulos.ArticulosProveedor()
        Me.LstVariantes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClVarianteCodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVarianteNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVarianteStock = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVarianteReferencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TsVariantes = New System.Windows.Forms.ToolStrip()
        Me.LblVariantes = New System.Windows.Forms.ToolStripLabel()
        Me.TsDeleteVariante = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEditVariante = New System.Windows.Forms.ToolStripButton()
        Me.TsAddVariante = New System.Windows.Forms.ToolStripButton()
        Me.LblEtiquetasCliente = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvEtiquetasCliente = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClEtqCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.ClEtqCodBarras = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClEtqReferencia = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClEtqNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TEtiquetasCliente = New FENLEREN.Data.Maestros.Articulos.EtiquetasCliente()
        Me.TbpObservaciones = New System.Windows.Forms.TabPage()
        Me.TlpObservaciones = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtDescripcionWeb = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDescripcionWeb = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox()
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblObservaciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TbpOtrosDatos = New System.Windows.Forms.TabPage()
        Me.TlpOtrosDatos = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtComentarioCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblComentarioCtaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCtaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.CmdSearchCtaVentas = New Pribeza.WinForms.SearchButton()
        Me.LblContabilidad = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblCtaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdSearchCtaCompras = New Pribeza.WinForms.SearchButton()
        Me.LblNombreCtaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtComentarioCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblComentarioCtaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TlpIntrastat = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtArancel = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAranceles = New FENLEREN.Data.Maestros.Articulos.Aranceles()
        Me.BtnArancel = New Pribeza.WinForms.SearchButton()
        Me.LblArancel = New FENLEREN.Windows.BaseControls.Label()
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblIntrastat = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDatosWeb = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblMedidas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSincWeb = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtMedidas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CboSyncWeb = New Pribeza.WinForms.ComboBox()
        Me.TbpDocumentos = New System.Windows.Forms.TabPage()
        Me.DocumentControl1 = New FENLEREN.Windows.BaseControls.DocumentControl()
        Me.TbpImages = New System.Windows.Forms.TabPage()
        Me.LstImagenes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ContextImagenes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CtxAddImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxEditImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxRemoveImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CtxExportImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.IlImagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.TsImagenes = New System.Windows.Forms.ToolStrip()
        Me.CmdSaveImage = New System.Windows.Forms.ToolStripButton()
        Me.CmdViewImage = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdRemoveImage = New System.Windows.Forms.ToolStripButton()
        Me.CmdEditImage = New System.Windows.Forms.ToolStripButton()
        Me.CmdAddImage = New System.Windows.Forms.ToolStripButton()
        Me.LblImagenes = New System.Windows.Forms.ToolStripLabel()
        Me.TbExistencias = New System.Windows.Forms.TabPage()
        Me.InfoTabLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LstStock = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClStockVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockNombreVar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockUbicacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockLote = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockCaducidad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockDisponible = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClStockEntrada = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TlpAcumulados = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPMP = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPMP = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPUE = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPUE = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblFechaUltCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaUltVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.FechaUltCompra = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaUltVenta = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblAcumulados = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblExistencias = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TbHistCompra = New System.Windows.Forms.TabPage()
        Me.LoHistCompra = New System.Windows.Forms.TableLayoutPanel()
        Me.LblHistCompras = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstHistoricoCompras = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClHcVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcUdMedida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHcRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LblDetCompras = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstDetalleCompras = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDcVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcUdMedida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcLote = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDcCaducidad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TbHistVentas = New System.Windows.Forms.TabPage()
        Me.LoHistVentas = New System.Windows.Forms.TableLayoutPanel()
        Me.LblHistVentas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstHistoricoVentas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClHvDelegacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvNombreDelegacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvUdMedida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvPNeto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHvRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LblDetalleVentas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstDetalleVentas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDvVendedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvNombreVendedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvUdMedida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvLote = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvCaducidad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TbDiagrama = New System.Windows.Forms.TabPage()
        Me.LoDiagramaArticulos = New System.Windows.Forms.TableLayoutPanel()
        Me.MainChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RbgChartContent = New Pribeza.WinForms.RadioBoxGroup()
        Me.TxtEjerciciosAComparar = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjerciciosAComparar = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicioInicial = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicioInicial = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkChart3D = New System.Windows.Forms.CheckBox()
        Me.RbgChartStyle = New Pribeza.WinForms.RadioBoxGroup()
        Me.LstDiagramaVentas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDgvCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDgvNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDgvCantidad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDgvPrcTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDgvTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstVentasAnuales = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDvaMes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvaUnidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvaImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvaBeneficio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvaMargen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDvaDesviación = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Artículo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TImagenes = New FENLEREN.Data.Maestros.Articulos.Imagenes()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblTitulo = New System.Windows.Forms.ToolStripLabel()
        Me.TsClonaArticulo = New System.Windows.Forms.ToolStripButton()
        Me.TsImpEtiquetas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdRecalStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmdCambiaCodigo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsPasarMovArti = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSubirImagenesCarpeta = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LOGeneral.SuspendLayout()
        CType(Me.DGVTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row05.SuspendLayout()
        CType(Me.DgvAtributos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanelOpciones.SuspendLayout()
        Me.Row06.SuspendLayout()
        CType(Me.DgvUdMedida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCodBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvImpEsp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowNovo.SuspendLayout()
        Me.MainTab.SuspendLayout()
        Me.TbGeneral.SuspendLayout()
        Me.TbConfAdicional.SuspendLayout()
        Me.ConfigTableLayout.SuspendLayout()
        CType(Me.DgvArticAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvFidelizacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvProvArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TsVariantes.SuspendLayout()
        CType(Me.DgvEtiquetasCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpObservaciones.SuspendLayout()
        Me.TlpObservaciones.SuspendLayout()
        Me.TbpOtrosDatos.SuspendLayout()
        Me.TlpOtrosDatos.SuspendLayout()
        Me.TableLayoutPF.SuspendLayout()
        Me.TlpIntrastat.SuspendLayout()
        Me.TbpDocumentos.SuspendLayout()
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpImages.SuspendLayout()
        Me.ContextImagenes.SuspendLayout()
        Me.TsImagenes.SuspendLayout()
        Me.TbExistencias.SuspendLayout()
        Me.InfoTabLayout.SuspendLayout()
        Me.TlpAcumulados.SuspendLayout()
        Me.TbHistCompra.SuspendLayout()
        Me.LoHistCompra.SuspendLayout()
        Me.TbHistVentas.SuspendLayout()
        Me.LoHistVentas.SuspendLayout()
        Me.TbDiagrama.SuspendLayout()
        Me.LoDiagramaArticulos.SuspendLayout()
        If ConGrafico Then CType(Me.MainChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreSubFamilia
        '
        Me.TxtNombreSubFamilia.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreSubFamilia.DataBaseField = Nothing
        Me.TxtNombreSubFamilia.DataBaseValue = ""
        Me.TxtNombreSubFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreSubFamilia.FillCharacter = CType("0", Char)
        Me.TxtNombreSubFamilia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreSubFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreSubFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreSubFamilia.Location = New System.Drawing.Point(473, 21)
        Me.TxtNombreSubFamilia.Name = "TxtNombreSubFamilia"
        Me.TxtNombreSubFamilia.ReadOnly = True
        Me.TxtNombreSubFamilia.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation11.FieldName = "Nombre"
        FieldRelation11.RelatedControl = Me.TxtCodSubFamilia
        Me.TxtNombreSubFamilia.RelatedFields.Add(FieldRelation11)
        Me.TxtNombreSubFamilia.RelatedForm = Nothing
        Me.TxtNombreSubFamilia.RelatedTable = Nothing
        Me.TxtNombreSubFamilia.Size = New System.Drawing.Size(256, 20)
        Me.TxtNombreSubFamilia.TabIndex = 9
        Me.TxtNombreSubFamilia.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreSubFamilia, "Descripción de la SubFamilia del Artículo")
        '
        'TxtCodSubFamilia
        '
        Me.TxtCodSubFamilia.AutoFill = True
        Me.TxtCodSubFamilia.BackColor = System.Drawing.Color.Empty
        Me.TxtCodSubFamilia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodSubFamilia.DataBaseField = "SubFamilia"
        Me.TxtCodSubFamilia.DataBaseValue = ""
        Me.TxtCodSubFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodSubFamilia.FillCharacter = CType("0", Char)
        Me.TxtCodSubFamilia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodSubFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodSubFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodSubFamilia.Location = New System.Drawing.Point(374, 21)
        Me.TxtCodSubFamilia.MaxLength = 6
        Me.TxtCodSubFamilia.Name = "TxtCodSubFamilia"
        Me.TxtCodSubFamilia.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation12.FieldName = "Nombre"
        FieldRelation12.RelatedControl = Me.TxtNombreSubFamilia
        Me.TxtCodSubFamilia.RelatedFields.Add(FieldRelation12)
        Me.TxtCodSubFamilia.RelatedForm = GetType(FrmSubFamilias)
        Me.TxtCodSubFamilia.RelatedTable = Me.TSubFamilias
        Me.TxtCodSubFamilia.Size = New System.Drawing.Size(69, 20)
        Me.TxtCodSubFamilia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtCodSubFamilia, "Código de SubFamilia a la que pertenece el producto")
        '
        'TSubFamilias
        '
        Me.TSubFamilias.MaxIdLenght = CType(6, Byte)
        Me.TSubFamilias.QuickMaxRegisters = CType(30, Short)
        Me.TSubFamilias.TableName = "SubFamilias"
        '
        'TxtNombreProveedor
        '
        Me.TxtNombreProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreProveedor.DataBaseField = Nothing
        Me.TxtNombreProveedor.DataBaseValue = ""
        Me.TxtNombreProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreProveedor.FillCharacter = CType("0", Char)
        Me.TxtNombreProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreProveedor.Location = New System.Drawing.Point(834, 21)
        Me.TxtNombreProveedor.Name = "TxtNombreProveedor"
        Me.TxtNombreProveedor.ReadOnly = True
        Me.TxtNombreProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation21.FieldName = "Nombre"
        FieldRelation21.RelatedControl = Me.TxtCodProveedor
        Me.TxtNombreProveedor.RelatedFields.Add(FieldRelation21)
        Me.TxtNombreProveedor.RelatedForm = Nothing
        Me.TxtNombreProveedor.RelatedTable = Nothing
        Me.TxtNombreProveedor.Size = New System.Drawing.Size(257, 20)
        Me.TxtNombreProveedor.TabIndex = 14
        Me.TxtNombreProveedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreProveedor, "Nombre Fiscal del Proveedor")
        '
        'TxtCodProveedor
        '
        Me.TxtCodProveedor.AutoFill = True
        Me.TxtCodProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtCodProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodProveedor.DataBaseField = "Proveedor"
        Me.TxtCodProveedor.DataBaseValue = ""
        Me.TxtCodProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodProveedor.FillCharacter = CType("0", Char)
        Me.TxtCodProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodProveedor.Location = New System.Drawing.Point(735, 21)
        Me.TxtCodProveedor.MaxLength = 6
        Me.TxtCodProveedor.Name = "TxtCodProveedor"
        Me.TxtCodProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation22.FieldName = "NombreFiscal"
        FieldRelation22.RelatedControl = Me.TxtNombreProveedor
        Me.TxtCodProveedor.RelatedFields.Add(FieldRelation22)
        Me.TxtCodProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        Me.TxtCodProveedor.RelatedTable = Me.TProveedores
        Me.TxtCodProveedor.Size = New System.Drawing.Size(69, 20)
        Me.TxtCodProveedor.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtCodProveedor, "Código del Proveedor habitual del Artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se utiliza para realizar informes o calcular los pedidos a prove" &
        "edor de forma automática.")
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'ClNombreTarifa
        '
        Me.ClNombreTarifa.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreTarifa.ButtonImage = Nothing
        Me.ClNombreTarifa.ColumnTitle = "Descripción"
        Me.ClNombreTarifa.DataBaseField = ""
        Me.ClNombreTarifa.DataTable = Nothing
        Me.ClNombreTarifa.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreTarifa.DefaultCellStyle.Font = Nothing
        Me.ClNombreTarifa.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreTarifa.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreTarifa.FillWeight = CType(60, Byte)
        Me.ClNombreTarifa.MaxLenght = 32767
        Me.ClNombreTarifa.Name = "ClNombreTarifa"
        Me.ClNombreTarifa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreTarifa.ReadOnly = True
        Me.ClNombreTarifa.RelatedForm = Nothing
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        Me.ClNombreTarifa.SummaryCell = DGVTextBoxCell18
        Me.ClNombreTarifa.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreTarifa.SummaryCellStyle.Font = Nothing
        Me.ClNombreTarifa.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreTarifa.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreTarifa.ToolTipText = "Descripción de la Tarifa"
        Me.ClNombreTarifa.Width = 257
        '
        'TxtNombreMarca
        '
        Me.TxtNombreMarca.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreMarca.DataBaseField = Nothing
        Me.TxtNombreMarca.DataBaseValue = ""
        Me.TxtNombreMarca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreMarca.FillCharacter = CType("0", Char)
        Me.TxtNombreMarca.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreMarca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreMarca.Location = New System.Drawing.Point(834, 21)
        Me.TxtNombreMarca.Name = "TxtNombreMarca"
        Me.TxtNombreMarca.ReadOnly = True
        Me.TxtNombreMarca.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation18.FieldName = "Nombre"
        FieldRelation18.RelatedControl = Nothing
        Me.TxtNombreMarca.RelatedFields.Add(FieldRelation18)
        Me.TxtNombreMarca.RelatedForm = Nothing
        Me.TxtNombreMarca.RelatedTable = Nothing
        Me.TxtNombreMarca.Size = New System.Drawing.Size(257, 20)
        Me.TxtNombreMarca.TabIndex = 14
        Me.TxtNombreMarca.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreMarca, "Nombre de la Marca Comercial" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtNombreFamilia
        '
        Me.TxtNombreFamilia.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFamilia.DataBaseField = Nothing
        Me.TxtNombreFamilia.DataBaseValue = ""
        Me.TxtNombreFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFamilia.FillCharacter = CType("0", Char)
        Me.TxtNombreFamilia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFamilia.Location = New System.Drawing.Point(112, 21)
        Me.TxtNombreFamilia.Name = "TxtNombreFamilia"
        Me.TxtNombreFamilia.ReadOnly = True
        Me.TxtNombreFamilia.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation19.FieldName = "Nombre"
        FieldRelation19.RelatedControl = Nothing
        Me.TxtNombreFamilia.RelatedFields.Add(FieldRelation19)
        Me.TxtNombreFamilia.RelatedForm = Nothing
        Me.TxtNombreFamilia.RelatedTable = Nothing
        Me.TxtNombreFamilia.Size = New System.Drawing.Size(256, 20)
        Me.TxtNombreFamilia.TabIndex = 4
        Me.TxtNombreFamilia.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFamilia, "Descripción de la Familia del Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtNombreTipo
        '
        Me.TxtNombreTipo.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTipo.DataBaseField = Nothing
        Me.TxtNombreTipo.DataBaseValue = ""
        Me.TxtNombreTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTipo.FillCharacter = CType("0", Char)
        Me.TxtNombreTipo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTipo.Location = New System.Drawing.Point(112, 21)
        Me.TxtNombreTipo.Name = "TxtNombreTipo"
        Me.TxtNombreTipo.ReadOnly = True
        Me.TxtNombreTipo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation17.FieldName = "Nombre"
        FieldRelation17.RelatedControl = Nothing
        Me.TxtNombreTipo.RelatedFields.Add(FieldRelation17)
        Me.TxtNombreTipo.RelatedForm = Nothing
        Me.TxtNombreTipo.RelatedTable = Nothing
        Me.TxtNombreTipo.Size = New System.Drawing.Size(256, 20)
        Me.TxtNombreTipo.TabIndex = 4
        Me.TxtNombreTipo.TabStop = False
        '
        'TxtNombreModelo
        '
        Me.TxtNombreModelo.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreModelo.DataBaseField = Nothing
        Me.TxtNombreModelo.DataBaseValue = ""
        Me.TxtNombreModelo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreModelo.FillCharacter = CType("0", Char)
        Me.TxtNombreModelo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreModelo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreModelo.Location = New System.Drawing.Point(473, 21)
        Me.TxtNombreModelo.Name = "TxtNombreModelo"
        Me.TxtNombreModelo.ReadOnly = True
        Me.TxtNombreModelo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation16.FieldName = "Nombre"
        FieldRelation16.RelatedControl = Nothing
        Me.TxtNombreModelo.RelatedFields.Add(FieldRelation16)
        Me.TxtNombreModelo.RelatedForm = Nothing
        Me.TxtNombreModelo.RelatedTable = Nothing
        Me.TxtNombreModelo.Size = New System.Drawing.Size(256, 20)
        Me.TxtNombreModelo.TabIndex = 9
        Me.TxtNombreModelo.TabStop = False
        '
        'ClNombreAtributo
        '
        Me.ClNombreAtributo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreAtributo.ButtonImage = Nothing
        Me.ClNombreAtributo.ColumnTitle = "Descripción"
        Me.ClNombreAtributo.DataBaseField = Nothing
        Me.ClNombreAtributo.DataTable = Nothing
        Me.ClNombreAtributo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAtributo.DefaultCellStyle.Font = Nothing
        Me.ClNombreAtributo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAtributo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAtributo.FillWeight = CType(100, Byte)
        Me.ClNombreAtributo.Name = "ClNombreAtributo"
        Me.ClNombreAtributo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAtributo.ReadOnly = True
        Me.ClNombreAtributo.RelatedForm = Nothing
        DGVTextBoxCell24.DataTable = Nothing
        DGVTextBoxCell24.DataValue = ""
        DGVTextBoxCell24.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell24.ShowButton = False
        Me.ClNombreAtributo.SummaryCell = DGVTextBoxCell24
        Me.ClNombreAtributo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAtributo.SummaryCellStyle.Font = Nothing
        Me.ClNombreAtributo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAtributo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAtributo.ToolTipText = "Descripción del atributo seleccionado"
        Me.ClNombreAtributo.Width = 183
        '
        'DlgImpEspNombre
        '
        Me.DlgImpEspNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.DlgImpEspNombre.ButtonImage = Nothing
        Me.DlgImpEspNombre.ColumnTitle = "Descripción"
        Me.DlgImpEspNombre.DataBaseField = Nothing
        Me.DlgImpEspNombre.DataTable = Nothing
        Me.DlgImpEspNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DlgImpEspNombre.DefaultCellStyle.Font = Nothing
        Me.DlgImpEspNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DlgImpEspNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DlgImpEspNombre.FillWeight = CType(100, Byte)
        Me.DlgImpEspNombre.Name = "DlgImpEspNombre"
        Me.DlgImpEspNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DlgImpEspNombre.ReadOnly = True
        Me.DlgImpEspNombre.RelatedForm = Nothing
        DGVTextBoxCell23.DataTable = Nothing
        DGVTextBoxCell23.DataValue = ""
        DGVTextBoxCell23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell23.ShowButton = False
        Me.DlgImpEspNombre.SummaryCell = DGVTextBoxCell23
        Me.DlgImpEspNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DlgImpEspNombre.SummaryCellStyle.Font = Nothing
        Me.DlgImpEspNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DlgImpEspNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DlgImpEspNombre.ToolTipText = "Nombre del Impuesto"
        Me.DlgImpEspNombre.Width = 191
        '
        'TxtNombreLineaNegocio
        '
        Me.TxtNombreLineaNegocio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreLineaNegocio.DataBaseField = Nothing
        Me.TxtNombreLineaNegocio.DataBaseValue = ""
        Me.TxtNombreLineaNegocio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreLineaNegocio.FillCharacter = CType("0", Char)
        Me.TxtNombreLineaNegocio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreLineaNegocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreLineaNegocio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreLineaNegocio.Location = New System.Drawing.Point(112, 21)
        Me.TxtNombreLineaNegocio.Name = "TxtNombreLineaNegocio"
        Me.TxtNombreLineaNegocio.ReadOnly = True
        Me.TxtNombreLineaNegocio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreLineaNegocio.RelatedForm = Nothing
        Me.TxtNombreLineaNegocio.RelatedTable = Nothing
        Me.TxtNombreLineaNegocio.Size = New System.Drawing.Size(361, 20)
        Me.TxtNombreLineaNegocio.TabIndex = 4
        Me.TxtNombreLineaNegocio.TabStop = False
        '
        'ClNombreAlmacen
        '
        Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreAlmacen.ButtonImage = Nothing
        Me.ClNombreAlmacen.ColumnTitle = "Descripción"
        Me.ClNombreAlmacen.DataBaseField = Nothing
        Me.ClNombreAlmacen.DataTable = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.FillWeight = CType(100, Byte)
        Me.ClNombreAlmacen.Name = "ClNombreAlmacen"
        Me.ClNombreAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAlmacen.ReadOnly = True
        Me.ClNombreAlmacen.RelatedForm = Nothing
        DGVTextBoxCell34.DataTable = Nothing
        DGVTextBoxCell34.DataValue = ""
        DGVTextBoxCell34.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell34.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell34
        Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.ToolTipText = "Nombre del Almacén"
        Me.ClNombreAlmacen.Width = 229
        '
        'ClProvNombreFiscal
        '
        Me.ClProvNombreFiscal.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClProvNombreFiscal.ButtonImage = Nothing
        Me.ClProvNombreFiscal.ColumnTitle = "Nombre Fiscal"
        Me.ClProvNombreFiscal.DataBaseField = Nothing
        Me.ClProvNombreFiscal.DataTable = Nothing
        Me.ClProvNombreFiscal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvNombreFiscal.DefaultCellStyle.Font = Nothing
        Me.ClProvNombreFiscal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvNombreFiscal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvNombreFiscal.FillWeight = CType(100, Byte)
        Me.ClProvNombreFiscal.Name = "ClProvNombreFiscal"
        Me.ClProvNombreFiscal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClProvNombreFiscal.ReadOnly = True
        Me.ClProvNombreFiscal.RelatedForm = Nothing
        DGVTextBoxCell33.DataTable = Nothing
        DGVTextBoxCell33.DataValue = ""
        DGVTextBoxCell33.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell33.ShowButton = False
        Me.ClProvNombreFiscal.SummaryCell = DGVTextBoxCell33
        Me.ClProvNombreFiscal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvNombreFiscal.SummaryCellStyle.Font = Nothing
        Me.ClProvNombreFiscal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvNombreFiscal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvNombreFiscal.ToolTipText = "Nombre fiscal del proveedor seleccionado"
        Me.ClProvNombreFiscal.Width = 423
        '
        'ClEtqNombreFiscal
        '
        Me.ClEtqNombreFiscal.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClEtqNombreFiscal.ButtonImage = Nothing
        Me.ClEtqNombreFiscal.ColumnTitle = "Nombre Fiscal"
        Me.ClEtqNombreFiscal.DataBaseField = Nothing
        Me.ClEtqNombreFiscal.DataTable = Nothing
        Me.ClEtqNombreFiscal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqNombreFiscal.DefaultCellStyle.Font = Nothing
        Me.ClEtqNombreFiscal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty

        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
End Namespace
