Namespace Movimientos.Compras
Partial Class FrmAlbaranesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlbaranesCompra))
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFPagoNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtGasFinan = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.TxtAlmacenNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTransporte = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelfTransporte = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtTelefonos = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDtoGral = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDtoPp = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtRappel = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        Me.TxtVto1 = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtVto2 = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtVto3 = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtIRPF = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtTransportista = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTransportistas = New FENLEREN.Data.Maestros.Otros.Transportistas()
        Me.CmbTipoPortes = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombreAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row00 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblFechaValidez = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRef = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtRef = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSuAlbaran = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaProveedor = New Pribeza.WinForms.SearchButton()
        Me.LblProveedorNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelfProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTelfProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtImporteConformado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImporteConformado = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkNoConformar = New Pribeza.WinForms.CheckBox()
        Me.MoreDataTabControl = New FENLEREN.Windows.BaseControls.CustomTabControl()
        Me.TbpDatosGenerales = New System.Windows.Forms.TabPage()
        Me.Row10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row11 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaAlmacen = New Pribeza.WinForms.SearchButton()
        Me.LblAlmacenNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.Row12 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblFPago = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaFPago = New Pribeza.WinForms.SearchButton()
        Me.LblFPagoNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVto1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVto2 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVto3 = New FENLEREN.Windows.BaseControls.Label()
        Me.Row13 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaTarifa = New Pribeza.WinForms.SearchButton()
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoGral = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoPp = New FENLEREN.Windows.BaseControls.Label()
        Me.Row14 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRappel = New FENLEREN.Windows.BaseControls.Label()
        Me.LblGasFinan = New FENLEREN.Windows.BaseControls.Label()
        Me.LblIRPF = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDivisa = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbDivisa = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipoCambio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTipoCambio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TbpDatosProveedor = New System.Windows.Forms.TabPage()
        Me.Row20 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row21 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label()
        Me.Row22 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.Row23 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.Row24 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRegimenIva = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpTransporte = New System.Windows.Forms.TabPage()
        Me.Row50 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row53 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTipoPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.LblIvaPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbIvaPortes = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPortes = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtPaquetes = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPaquetes = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPeso = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPeso = New FENLEREN.Windows.BaseControls.Label()
        Me.LblOtrosPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtOtrosPortes = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row51 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdSearchTransporte = New Pribeza.WinForms.SearchButton()
        Me.LblTransportista = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreTransporte = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelfTransporte = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbMatricula = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblMatricula = New System.Windows.Forms.Label()
        Me.TbpObservaciones = New System.Windows.Forms.TabPage()
        Me.Row30 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblObservacionesPantalla = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservacionesPantalla = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblObservacionesImpresora = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservacionesImpresora = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TbpFacturas = New System.Windows.Forms.TabPage()
        Me.LstFacturas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFechaFra = New System.Windows.Forms.ColumnHeader()
        Me.ClNumeroFra = New System.Windows.Forms.ColumnHeader()
        Me.ClImporteFra = New System.Windows.Forms.ColumnHeader()
        Me.ClComentarioFra = New System.Windows.Forms.ColumnHeader()
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClPedidoOrigen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClLineaPedido = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.ClNombreArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TLAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUds = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto1 = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto2 = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto3 = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPorte = New Pribeza.WinForms.DGVNumericColumn()
        Me.TLAlbCompra = New FENLEREN.Data.Movimientos.Almacen.LineasAlbaranesCompra()
        Me.LayoutTotales = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtTotalPortes = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblTotalPortes = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.LblBruto = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtBruto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImpDtoGen = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtImpDtoGen = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImpDtoPp = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtImpDtoPp = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblLiquido = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtImpGasFinan = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImpGasFinan = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtImpuestosEspeciales = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImpuestosEspeciales = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.LblImporteNeto = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtimporteNeto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImpuestos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImpuestos = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtImporteIRPF = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImporteIRPF = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.TxtImpRappel = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImpRappel = New FENLEREN.Windows.BaseControls.TotalsTitle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtLiquido = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtApCodFPag = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TctCodPrv = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpAlbaran = New System.Windows.Forms.TabPage()
        Me.TbpDocumentacion = New System.Windows.Forms.TabPage()
        Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdPrint = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsClonaAlbaran = New System.Windows.Forms.ToolStripButton()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.TsPrintMany = New System.Windows.Forms.ToolStripButton()
        Me.TsPrintLabels = New System.Windows.Forms.ToolStripButton()
        Me.TsServicio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsVerPedido = New System.Windows.Forms.ToolStripButton()
        Me.TsbExtracto = New System.Windows.Forms.ToolStripButton()
        Me.TsConformar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MnuConvierteEuros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCancelaEuros = New System.Windows.Forms.ToolStripMenuItem()
        Me.TAlbCompra = New FENLEREN.Data.Movimientos.Almacen.AlbaranesCompra()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row00.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row05.SuspendLayout()
        Me.MoreDataTabControl.SuspendLayout()
        Me.TbpDatosGenerales.SuspendLayout()
        Me.Row10.SuspendLayout()
        Me.Row11.SuspendLayout()
        Me.Row12.SuspendLayout()
        Me.Row13.SuspendLayout()
        Me.Row14.SuspendLayout()
        Me.TbpDatosProveedor.SuspendLayout()
        Me.Row20.SuspendLayout()
        Me.Row21.SuspendLayout()
        Me.Row22.SuspendLayout()
        Me.Row23.SuspendLayout()
        Me.Row24.SuspendLayout()
        Me.TbpTransporte.SuspendLayout()
        Me.Row50.SuspendLayout()
        Me.Row53.SuspendLayout()
        Me.Row51.SuspendLayout()
        Me.TbpObservaciones.SuspendLayout()
        Me.Row30.SuspendLayout()
        Me.TbpFacturas.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutTotales.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpAlbaran.SuspendLayout()
        Me.TbpDocumentacion.SuspendLayout()
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtFPago
        '
        Me.TxtFPago.AutoFill = True
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = "FPago"
        Me.TxtFPago.DataBaseValue = ""
        Me.TxtFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.IsRequired = True
        Me.TxtFPago.Location = New System.Drawing.Point(3, 21)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtFPagoNombre
        FieldRelation2.FieldName = "Recargo"
        FieldRelation2.RelatedControl = Me.TxtGasFinan
        Me.TxtFPago.RelatedFields.Add(FieldRelation1)
        Me.TxtFPago.RelatedFields.Add(FieldRelation2)
        Me.TxtFPago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.TxtFPago.RelatedTable = Me.TFPagos
        Me.TxtFPago.Size = New System.Drawing.Size(64, 20)
        Me.TxtFPago.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFPago, "Código de la Forma de Pago")
        '
        'TxtFPagoNombre
        '
        Me.TxtFPagoNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtFPagoNombre.DataBaseField = Nothing
        Me.TxtFPagoNombre.DataBaseValue = ""
        Me.TxtFPagoNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPagoNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPagoNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPagoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPagoNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPagoNombre.Location = New System.Drawing.Point(97, 21)
        Me.TxtFPagoNombre.Name = "TxtFPagoNombre"
        Me.TxtFPagoNombre.ReadOnly = True
        Me.TxtFPagoNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtFPago
        Me.TxtFPagoNombre.RelatedFields.Add(FieldRelation3)
        Me.TxtFPagoNombre.RelatedForm = Nothing
        Me.TxtFPagoNombre.RelatedTable = Nothing
        Me.TxtFPagoNombre.Size = New System.Drawing.Size(217, 20)
        Me.TxtFPagoNombre.TabIndex = 4
        Me.TxtFPagoNombre.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFPagoNombre, "Descripción de la forma de pago")
        '
        'TxtGasFinan
        '
        Me.TxtGasFinan.BackColor = System.Drawing.Color.Empty
        Me.TxtGasFinan.DataBaseField = "GasFinan"
        Me.TxtGasFinan.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtGasFinan.Decimals = CType(2, Byte)
        Me.TxtGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGasFinan.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGasFinan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtGasFinan.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtGasFinan.Location = New System.Drawing.Point(83, 21)
        Me.TxtGasFinan.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtGasFinan.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtGasFinan.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtGasFinan.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtGasFinan.Name = "TxtGasFinan"
        Me.TxtGasFinan.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtGasFinan.Size = New System.Drawing.Size(74, 20)
        Me.TxtGasFinan.TabIndex = 3
        Me.TxtGasFinan.Text = "0,00"
        Me.TxtGasFinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtGasFinan, "Porcentaje de gastos financieros")
        Me.TxtGasFinan.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'TxtAlmacenNombre
        '
        Me.TxtAlmacenNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenNombre.DataBaseField = Nothing
        Me.TxtAlmacenNombre.DataBaseValue = ""
        Me.TxtAlmacenNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenNombre.Location = New System.Drawing.Point(97, 21)
        Me.TxtAlmacenNombre.Name = "TxtAlmacenNombre"
        Me.TxtAlmacenNombre.ReadOnly = True
        Me.TxtAlmacenNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtAlmacen
        Me.TxtAlmacenNombre.RelatedFields.Add(FieldRelation4)
        Me.TxtAlmacenNombre.RelatedForm = Nothing
        Me.TxtAlmacenNombre.RelatedTable = Nothing
        Me.TxtAlmacenNombre.Size = New System.Drawing.Size(382, 20)
        Me.TxtAlmacenNombre.TabIndex = 4
        Me.TxtAlmacenNombre.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenNombre, "Descripción del almacén")
        '
        'TxtAlmacen
        '
        Me.TxtAlmacen.AutoFill = True
        Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacen.DataBaseField = "Almacen"
        Me.TxtAlmacen.DataBaseValue = ""
        Me.TxtAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacen.IsRequired = True
        Me.TxtAlmacen.Location = New System.Drawing.Point(3, 21)
        Me.TxtAlmacen.MaxLength = 2
        Me.TxtAlmacen.Name = "TxtAlmacen"
        Me.TxtAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtAlmacenNombre
        Me.TxtAlmacen.RelatedFields.Add(FieldRelation5)
        Me.TxtAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacen.Size = New System.Drawing.Size(64, 20)
        Me.TxtAlmacen.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Código del almacén de entrada")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'TxtNombreTarifa
        '
        Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = ""
        Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation6.FieldName = "Nombre"
        FieldRelation6.RelatedControl = Nothing
        Me.TxtNombreTarifa.RelatedFields.Add(FieldRelation6)
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(222, 20)
        Me.TxtNombreTarifa.TabIndex = 4
        Me.TxtNombreTarifa.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTarifa, "Descripción de la tarifa que se aplica")
        '
        'TxtNombreTransporte
        '
        Me.TxtNombreTransporte.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.DataBaseField = Nothing
        Me.TxtNombreTransporte.DataBaseValue = ""
        Me.TxtNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTransporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTransporte.Location = New System.Drawing.Point(117, 21)
        Me.TxtNombreTransporte.Name = "TxtNombreTransporte"
        Me.TxtNombreTransporte.ReadOnly = True
        Me.TxtNombreTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.RelatedForm = Nothing
        Me.TxtNombreTransporte.RelatedTable = Nothing
        Me.TxtNombreTransporte.Size = New System.Drawing.Size(174, 20)
        Me.TxtNombreTransporte.TabIndex = 4
        Me.TxtNombreTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTransporte, "Nombre del transportista que realiza el transporte")
        '
        'TxtTelfTransporte
        '
        Me.TxtTelfTransporte.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.DataBaseField = Nothing
        Me.TxtTelfTransporte.DataBaseValue = ""
        Me.TxtTelfTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfTransporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfTransporte.Location = New System.Drawing.Point(387, 21)
        Me.TxtTelfTransporte.Name = "TxtTelfTransporte"
        Me.TxtTelfTransporte.ReadOnly = True
        Me.TxtTelfTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.RelatedForm = Nothing
        Me.TxtTelfTransporte.RelatedTable = Nothing
        Me.TxtTelfTransporte.Size = New System.Drawing.Size(84, 20)
        Me.TxtTelfTransporte.TabIndex = 6
        Me.TxtTelfTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelfTransporte, "Teléfono de contacto del transportista")
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.Color.Empty
        Me.TxtNif.DataBaseField = "PrNif"
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(120, 19)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(114, 20)
        Me.TxtNif.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNif, "Número del documento identificativo (CIF, DNI, ...) del proveedor")
        '
        'CmbTipoNif
        '
        Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNif.ContentType = Pribeza.WinForms.DbContentType.NullableIndex
        Me.CmbTipoNif.DataBaseField = "PrTipoNIF"
        Me.CmbTipoNif.DataBaseValue = Nothing
        Me.CmbTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoNif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoNif.DropDownWidth = 410
        Me.CmbTipoNif.EnableClear = True
        Me.CmbTipoNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territori" & _
                    "o de residencia", "Certificado de residencia", "Otro documento probatorio", "No censado"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(240, 19)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(114, 21)
        Me.CmbTipoNif.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "PrNombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(3, 19)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(189, 20)
        Me.TxtNombre.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del proveedor")
        '
        'TxtApellido1
        '
        Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.DataBaseField = "PrApellido1"
        Me.TxtApellido1.DataBaseValue = ""
        Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(198, 19)
        Me.TxtApellido1.MaxLength = 40
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(133, 20)
        Me.TxtApellido1.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer apellido del proveedor")
        '
        'TxtApellido2
        '
        Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.DataBaseField = "PrApellido2"
        Me.TxtApellido2.DataBaseValue = ""
        Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(337, 19)
        Me.TxtApellido2.MaxLength = 40
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(134, 20)
        Me.TxtApellido2.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo apellido del proveedor")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "PrNombreComercial"
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(3, 19)
        Me.TxtNombreComercial.MaxLength = 100
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(179, 20)
        Me.TxtNombreComercial.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del proveedor")
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "PrDomicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(188, 19)
        Me.TxtDomicilio.MaxLength = 100
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(179, 20)
        Me.TxtDomicilio.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio del proveedor")
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.DataBaseField = "PrCP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(373, 19)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostal.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código postal del proveedor")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.ShortString
        Me.CmbPoblacion.DataBaseField = "PrPoblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(3, 19)
        Me.CmbPoblacion.MaxLength = 40
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(163, 21)
        Me.CmbPoblacion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población del proveedor")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.ShortString
        Me.CmbProvincia.DataBaseField = "PrProvincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burg" & _
                    "os", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Hue" & _
                    "sca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", _
                    "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", _
                    "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(172, 19)
        Me.CmbProvincia.MaxLength = 40
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(163, 21)
        Me.CmbProvincia.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del proveedor")
        '
        'CmbPais
        '
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.Key
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(341, 19)
        Me.CmbPais.MaxLength = 2
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(130, 21)
        Me.CmbPais.Sorted = True
        Me.CmbPais.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País del proveedor")
        '
        'TxtTelefonos
        '
        Me.TxtTelefonos.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.DataBaseField = "PrTelfs"
        Me.TxtTelefonos.DataBaseValue = ""
        Me.TxtTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefonos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonos.Location = New System.Drawing.Point(3, 19)
        Me.TxtTelefonos.MaxLength = 25
        Me.TxtTelefonos.Name = "TxtTelefonos"
        Me.TxtTelefonos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.RelatedForm = Nothing
        Me.TxtTelefonos.RelatedTable = Nothing
        Me.TxtTelefonos.Size = New System.Drawing.Size(111, 20)
        Me.TxtTelefonos.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTelefonos, "Número/s de teléfono del proveedor")
        '
        'TxtDtoGral
        '
        Me.TxtDtoGral.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.DataBaseField = "DtoGen"
        Me.TxtDtoGral.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDtoGral.Decimals = CType(2, Byte)
        Me.TxtDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoGral.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoGral.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoGral.Location = New System.Drawing.Point(325, 21)
        Me.TxtDtoGral.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoGral.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDtoGral.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoGral.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoGral.Name = "TxtDtoGral"
        Me.TxtDtoGral.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.Size = New System.Drawing.Size(74, 20)
        Me.TxtDtoGral.TabIndex = 6
        Me.TxtDtoGral.Text = "0,00"
        Me.TxtDtoGral.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoGral, "Porcentaje de descuento general")
        Me.TxtDtoGral.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtDtoPp
        '
        Me.TxtDtoPp.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoPp.DataBaseField = "DtoPp"
        Me.TxtDtoPp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDtoPp.Decimals = CType(2, Byte)
        Me.TxtDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoPp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPp.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPp.Location = New System.Drawing.Point(405, 21)
        Me.TxtDtoPp.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoPp.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDtoPp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPp.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPp.Name = "TxtDtoPp"
        Me.TxtDtoPp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDtoPp.Size = New System.Drawing.Size(74, 20)
        Me.TxtDtoPp.TabIndex = 8
        Me.TxtDtoPp.Text = "0,00"
        Me.TxtDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoPp, "Porcentaje de Descuento por pronto pago.")
        Me.TxtDtoPp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtRappel
        '
        Me.TxtRappel.BackColor = System.Drawing.Color.Empty
        Me.TxtRappel.DataBaseField = "Rappel"
        Me.TxtRappel.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtRappel.Decimals = CType(2, Byte)
        Me.TxtRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRappel.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRappel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRappel.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRappel.Location = New System.Drawing.Point(3, 21)
        Me.TxtRappel.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtRappel.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtRappel.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRappel.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRappel.Name = "TxtRappel"
        Me.TxtRappel.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRappel.Size = New System.Drawing.Size(74, 20)
        Me.TxtRappel.TabIndex = 1
        Me.TxtRappel.Text = "0,00"
        Me.TxtRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRappel, "Porcentaje de rappel aplicado")
        Me.TxtRappel.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation7.FieldName = "Nombre"
        FieldRelation7.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation7)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de la tarifa que se aplica")
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'TxtVto1
        '
        Me.TxtVto1.BackColor = System.Drawing.Color.Empty
        Me.TxtVto1.DataBaseField = "DiaVcto1"
        Me.TxtVto1.DataBaseValue = Nothing
        Me.TxtVto1.Decimals = CType(0, Byte)
        Me.TxtVto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
End Namespace
