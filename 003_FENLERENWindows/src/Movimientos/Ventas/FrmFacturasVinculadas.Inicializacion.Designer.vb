Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasVinculadas))
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFPagoNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtGasFinan = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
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
        Me.TxtRiesgoCliente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDomicilioEnvio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodPostalEnvio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPoblacionEnvio = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvinciaEnvio = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbPaisEnvio = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.TxtNombreDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelfDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtVto1 = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtVto2 = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtVto3 = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtRiesgoAcumulado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtRiesgoDisponible = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row00 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblRef = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtRef = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton()
        Me.LblClienteNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelfCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTelfCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDelegacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones()
        Me.CmdBuscaDelegacion = New Pribeza.WinForms.SearchButton()
        Me.LblNombreDelegacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelfDelegacion = New FENLEREN.Windows.BaseControls.Label()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.MoreDataTabControl = New FENLEREN.Windows.BaseControls.CustomTabControl()
        Me.TbpDatosGenerales = New System.Windows.Forms.TabPage()
        Me.Row10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row15 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblVinculado = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtVinculado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDifVinculado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblDifVinculado = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPedVinculado = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPedVinculado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row12 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblFPago = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaFPago = New Pribeza.WinForms.SearchButton()
        Me.LblFPagoNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVto1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVto2 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVto3 = New FENLEREN.Windows.BaseControls.Label()
        Me.Row13 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        Me.CmdBuscaTarifa = New Pribeza.WinForms.SearchButton()
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoGral = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoPp = New FENLEREN.Windows.BaseControls.Label()
        Me.Row14 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtIRPF = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblGasFinan = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRappel = New FENLEREN.Windows.BaseControls.Label()
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPagado = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPagado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtPendiente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPendiente = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpDatosCliente = New System.Windows.Forms.TabPage()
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
        Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpTransporte = New System.Windows.Forms.TabPage()
        Me.Row50 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row53 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDomicilioEnvio = New FENLEREN.Windows.BaseControls.Label()
        Me.Row51 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtPortes = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoPortes = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipoPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbIvaPortes = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblIvaPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.Row54 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdSearchPoblacionEnvio = New Pribeza.WinForms.SearchButton()
        Me.LblCodPostalEnvio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPoblacionEnvio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvinciaEnvio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPaisEnvio = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpObservaciones = New System.Windows.Forms.TabPage()
        Me.Row30 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblObservacionesPantalla = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservacionesPantalla = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblObservacionesImpresora = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservacionesImpresora = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TbpCosteRiego = New System.Windows.Forms.TabPage()
        Me.Row40 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row44 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdEditaIBAN = New System.Windows.Forms.Button()
        Me.LblIBAN = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBanco = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbIBAN = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbBanco = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Row41 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCosteLinea = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCosteLinea = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblNetoLinea = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBenefLinea = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMargenLineaCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMargenLineaPvp = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNetoLinea = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtBenefLinea = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtMargenLineaCoste = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtMargenLineaPvp = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row42 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCosteTotal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCosteTotal = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblNetoVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBenefTotal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMargenCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMargenPvp = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNetoVenta = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtBenefTotal = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtMargenCoste = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtMargenPvp = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row43 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRiesgoCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRiesgoAcumulado = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRiesgoDisponible = New FENLEREN.Windows.BaseControls.Label()
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.ClNombreArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClUds = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto1 = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto2 = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto3 = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClMrgNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClMrgPmp = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClCoste = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.TLFactVenta = New FENLEREN.Data.Movimientos.Almacen.LFacturasVenta()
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
        Me.CmdCentimo = New FENLEREN.Windows.BaseControls.SpinButton()
        Me.TxtApCodFPag = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TctCodPrv = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpFactura = New System.Windows.Forms.TabPage()
        Me.TbpMasDatos = New System.Windows.Forms.TabPage()
        Me.LayOutMasDatos = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecibosCobro = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblPagos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblAlbaranes = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstRecibosCobro = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFechaVcto = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClImporteRecibo = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClPendienteRecibo = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClObsRecibo = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LstPagos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFechaPago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClTipoPago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClIDPago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClImportePago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClVendedorPago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClComentarioPago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LstAlbaranes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClNumAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClFechaAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClClienteAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClNombreFiscalAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClDelegacionAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClNombreDelgAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClVendedorAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClNombreVendedorAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClImporteAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClPendienteAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClReferenciaAlbaran = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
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
        Me.CmdPrintMany = New System.Windows.Forms.ToolStripButton()
        Me.TsFacturae = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdCobrar = New System.Windows.Forms.ToolStripButton()
        Me.CmdBorrarPago = New System.Windows.Forms.ToolStripButton()
        Me.CmdOpenCashDrawer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsHerramientas = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSImportFromPresupuesto = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsImportFromPedido = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsImportFromAlbaran = New System.Windows.Forms.ToolStripMenuItem()
        Me.TEntregas = New FENLEREN.Data.Movimientos.Tesoreria.Entregas()
        Me.TFactVenta = New FENLEREN.Data.Movimientos.Almacen.FacturasVenta()
        Me.TAlbaranes = New FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta()
        Me.TPedidos = New FENLEREN.Data.Movimientos.Almacen.PedidosCliente()
        Me.TPresupuestos = New FENLEREN.Data.Movimientos.Almacen.Presupuestos()
        CType(Me.ErrorProvider,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.WarningProvider,System.ComponentModel.ISupportInitialize).BeginInit
        Me.MainLayout.SuspendLayout
        Me.Row00.SuspendLayout
        Me.Row01.SuspendLayout
        Me.Row02.SuspendLayout
        Me.Row03.SuspendLayout
        Me.Row04.SuspendLayout
        Me.MoreDataTabControl.SuspendLayout
        Me.TbpDatosGenerales.SuspendLayout
        Me.Row10.SuspendLayout
        Me.Row15.SuspendLayout
        Me.Row12.SuspendLayout
        Me.Row13.SuspendLayout
        Me.Row14.SuspendLayout
        Me.TbpDatosCliente.SuspendLayout
        Me.Row20.SuspendLayout
        Me.Row21.SuspendLayout
        Me.Row22.SuspendLayout
        Me.Row23.SuspendLayout
        Me.Row24.SuspendLayout
        Me.TbpTransporte.SuspendLayout
        Me.Row50.SuspendLayout
        Me.Row53.SuspendLayout
        Me.Row51.SuspendLayout
        Me.Row54.SuspendLayout
        Me.TbpObservaciones.SuspendLayout
        Me.Row30.SuspendLayout
        Me.TbpCosteRiego.SuspendLayout
        Me.Row40.SuspendLayout
        Me.Row44.SuspendLayout
        Me.Row41.SuspendLayout
        Me.Row42.SuspendLayout
        Me.Row43.SuspendLayout
        CType(Me.DgvArticulos,System.ComponentModel.ISupportInitialize).BeginInit
        Me.LayoutTotales.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.MainTabControl.SuspendLayout
        Me.TbpFactura.SuspendLayout
        Me.TbpMasDatos.SuspendLayout
        Me.LayOutMasDatos.SuspendLayout
        Me.TbpDocumentacion.SuspendLayout
        CType(Me.DcDocumentos,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SecondaryStrip.SuspendLayout
        Me.SuspendLayout
        '
        'TxtFPago
        '
        Me.TxtFPago.AutoFill = true
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = "FPago"
        Me.TxtFPago.DataBaseValue = CType("",Object)
        Me.TxtFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.IsRequired = true
        Me.TxtFPago.Location = New System.Drawing.Point(3, 21)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation8.FieldName = "Nombre"
        FieldRelation8.RelatedControl = Me.TxtFPagoNombre
        FieldRelation9.FieldName = "Recargo"
        FieldRelation9.RelatedControl = Me.TxtGasFinan
        Me.TxtFPago.RelatedFields.Add(FieldRelation8)
        Me.TxtFPago.RelatedFields.Add(FieldRelation9)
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
        Me.TxtFPagoNombre.DataBaseValue = CType("",Object)
        Me.TxtFPagoNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPagoNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPagoNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPagoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtFPagoNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPagoNombre.Location = New System.Drawing.Point(97, 21)
        Me.TxtFPagoNombre.Name = "TxtFPagoNombre"
        Me.TxtFPagoNombre.ReadOnly = true
        Me.TxtFPagoNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation10.FieldName = "Nombre"
        FieldRelation10.RelatedControl = Me.TxtFPago
        Me.TxtFPagoNombre.RelatedFields.Add(FieldRelation10)
        Me.TxtFPagoNombre.RelatedForm = Nothing
        Me.TxtFPagoNombre.RelatedTable = Nothing
        Me.TxtFPagoNombre.Size = New System.Drawing.Size(233, 20)
        Me.TxtFPagoNombre.TabIndex = 4
        Me.TxtFPagoNombre.TabStop = false
        Me.MainToolTip.SetToolTip(Me.TxtFPagoNombre, "Descripción de la Forma de Pago")
        '
        'TxtGasFinan
        '
        Me.TxtGasFinan.BackColor = System.Drawing.Color.Empty
        Me.TxtGasFinan.DataBaseField = "GasFinan"
        Me.TxtGasFinan.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtGasFinan.Decimals = CType(2,Byte)
        Me.TxtGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGasFinan.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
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
        Me.MainToolTip.SetToolTip(Me.TxtGasFinan, "Porcentaje de Gastos Financieros")
        Me.TxtGasFinan.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3,Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30,Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.Color.Empty
        Me.TxtNif.DataBaseField = "ClNif"
        Me.TxtNif.DataBaseValue = CType("",Object)
        Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(132, 19)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(114, 20)
        Me.TxtNif.TabIndex = 3
        '
        'CmbTipoNif
        '
        Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNif.ContentType = CType(4,Pribeza.WinForms.DbContentType)
        Me.CmbTipoNif.DataBaseField = "ClTipoNIF"
        Me.CmbTipoNif.DataBaseValue = Nothing
        Me.CmbTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoNif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoNif.DropDownWidth = 410
        Me.CmbTipoNif.EnableClear = true
        Me.CmbTipoNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio de residencia", "Certificado de residencia", "Otro documento probatorio", "No censado"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(252, 19)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(114, 21)
        Me.CmbTipoNif.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "ClNombre"
        Me.TxtNombre.DataBaseValue = CType("",Object)
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = true
        Me.TxtNombre.Location = New System.Drawing.Point(3, 19)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(199, 20)
        Me.TxtNombre.TabIndex = 1
        '
        'TxtApellido1
        '
        Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.DataBaseField = "ClApellido1"
        Me.TxtApellido1.DataBaseValue = CType("",Object)
        Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(208, 19)
        Me.TxtApellido1.MaxLength = 100
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(140, 20)
        Me.TxtApellido1.TabIndex = 3
        '
        'TxtApellido2
        '
        Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.DataBaseField = "ClApellido2"
        Me.TxtApellido2.DataBaseValue = CType("",Object)
        Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(354, 19)
        Me.TxtApellido2.MaxLength = 100
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(141, 20)
        Me.TxtApellido2.TabIndex = 5
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "ClNombreComercial"
        Me.TxtNombreComercial.DataBaseValue = CType("",Object)
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(3, 19)
        Me.TxtNombreComercial.MaxLength = 200
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(191, 20)
        Me.TxtNombreComercial.TabIndex = 1
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "ClDomicilio"
        Me.TxtDomicilio.DataBaseValue = CType("",Object)
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(200, 19)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(191, 20)
        Me.TxtDomicilio.TabIndex = 3
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.DataBaseField = "ClCP"
        Me.TxtCodPostal.DataBaseValue = CType("",Object)
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(397, 19)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostal.TabIndex = 5
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = CType(0,Pribeza.WinForms.DbContentType)
        Me.CmbPoblacion.DataBaseField = "ClPoblacion"
        Me.CmbPoblacion.DataBaseValue = CType("",Object)
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = true
        Me.CmbPoblacion.Location = New System.Drawing.Point(3, 19)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(160, 21)
        Me.CmbPoblacion.TabIndex = 1
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = CType(0,Pribeza.WinForms.DbContentType)
        Me.CmbProvincia.DataBaseField = "ClProvincia"
        Me.CmbProvincia.DataBaseValue = CType("",Object)
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = true
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(169, 19)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(160, 21)
        Me.CmbProvincia.TabIndex = 3
        '
        'CmbPais
        '
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = CType(3,Pribeza.WinForms.DbContentType)
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = true
        Me.CmbPais.Location = New System.Drawing.Point(335, 19)
        Me.CmbPais.MaxLength = 2
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(160, 21)
        Me.CmbPais.TabIndex = 5
        '
        'TxtTelefonos
        '
        Me.TxtTelefonos.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.DataBaseField = "ClTelfs"
        Me.TxtTelefonos.DataBaseValue = CType("",Object)
        Me.TxtTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefonos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonos.Location = New System.Drawing.Point(3, 19)
        Me.TxtTelefonos.MaxLength = 25
        Me.TxtTelefonos.Name = "TxtTelefonos"
        Me.TxtTelefonos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.RelatedForm = Nothing
        Me.TxtTelefonos.RelatedTable = Nothing
        Me.TxtTelefonos.Size = New System.Drawing.Size(123, 20)
        Me.TxtTelefonos.TabIndex = 1
        '
        'TxtDtoGral
        '
        Me.TxtDtoGral.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.DataBaseField = "DtoGen"
        Me.TxtDtoGral.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtDtoGral.Decimals = CType(2,Byte)
        Me.TxtDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoGral.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoGral.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoGral.Location = New System.Drawing.Point(341, 21)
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
        Me.MainToolTip.SetToolTip(Me.TxtDtoGral, "Porcentaje de Descuento General")
        Me.TxtDtoGral.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
        '
        'TxtDtoPp
        '
        Me.TxtDtoPp.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoPp.DataBaseField = "DtoPp"
        Me.TxtDtoPp.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtDtoPp.Decimals = CType(2,Byte)
        Me.TxtDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoPp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPp.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPp.Location = New System.Drawing.Point(421, 21)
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
        Me.MainToolTip.SetToolTip(Me.TxtDtoPp, "Porcentaje de Descuento por Pronto Pago.")
        Me.TxtDtoPp.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
        '
        'TxtRappel
        '
        Me.TxtRappel.BackColor = System.Drawing.Color.Empty
        Me.TxtRappel.DataBaseField = "Rappel"
        Me.TxtRappel.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtRappel.Decimals = CType(2,Byte)
        Me.TxtRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRappel.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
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
        Me.TxtRappel.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
        '
        'TxtRiesgoCliente
        '
        Me.TxtRiesgoCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoCliente.DataBaseField = ""
        Me.TxtRiesgoCliente.DataBaseValue = Nothing
        Me.TxtRiesgoCliente.Decimals = CType(0,Byte)
        Me.TxtRiesgoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtRiesgoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoCliente.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtRiesgoCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtRiesgoCliente.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoCliente.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoCliente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoCliente.MinValue = New Decimal(New Integer() {999999999, 0, 0, Integer.MinValue})
        Me.TxtRiesgoCliente.Name = "TxtRiesgoCliente"
        Me.TxtRiesgoCliente.Nullable = true
        Me.TxtRiesgoCliente.ReadOnly = true
        Me.TxtRiesgoCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoCliente.Size = New System.Drawing.Size(93, 20)
        Me.TxtRiesgoCliente.TabIndex = 1
        Me.TxtRiesgoCliente.TabStop = false
        Me.TxtRiesgoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRiesgoCliente.Value = CType(Nothing,System.Nullable(Of Decimal))
        '
        'TxtDomicilioEnvio
        '
        Me.TxtDomicilioEnvio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.DataBaseField = "DomicilioEnvio"
        Me.TxtDomicilioEnvio.DataBaseValue = CType("",Object)
        Me.TxtDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilioEnvio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilioEnvio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilioEnvio.Location = New System.Drawing.Point(3, 21)
        Me.TxtDomicilioEnvio.MaxLength = 200
        Me.TxtDomicilioEnvio.Name = "TxtDomicilioEnvio"
        Me.TxtDomicilioEnvio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.RelatedForm = Nothing
        Me.TxtDomicilioEnvio.RelatedTable = Nothing
        Me.TxtDomicilioEnvio.Size = New System.Drawing.Size(492, 20)
        Me.TxtDomicilioEnvio.TabIndex = 9
        '
        'TxtCodPostalEnvio
        '
        Me.TxtCodPostalEnvio.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.DataBaseField = "CPEnvio"
        Me.TxtCodPostalEnvio.DataBaseValue = CType("",Object)
        Me.TxtCodPostalEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostalEnvio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostalEnvio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtCodPostalEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostalEnvio.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodPostalEnvio.MaxLength = 10
        Me.TxtCodPostalEnvio.Name = "TxtCodPostalEnvio"
        Me.TxtCodPostalEnvio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.RelatedForm = Nothing
        Me.TxtCodPostalEnvio.RelatedTable = Nothing
        Me.TxtCodPostalEnvio.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostalEnvio.TabIndex = 1
        '
        'CmbPoblacionEnvio
        '
        Me.CmbPoblacionEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacionEnvio.ContentType = CType(0,Pribeza.WinForms.DbContentType)
        Me.CmbPoblacionEnvio.DataBaseField = "PoblacionEnvio"
        Me.CmbPoblacionEnvio.DataBaseValue = CType("",Object)
        Me.CmbPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacionEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacionEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbPoblacionEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacionEnvio.Location = New System.Drawing.Point(107, 21)
        Me.CmbPoblacionEnvio.MaxLength = 100
        Me.CmbPoblacionEnvio.Name = "CmbPoblacionEnvio"
        Me.CmbPoblacionEnvio.RelatedForm = Nothing
        Me.CmbPoblacionEnvio.Size = New System.Drawing.Size(151, 21)
        Me.CmbPoblacionEnvio.TabIndex = 4
        '
        'CmbProvinciaEnvio
        '
        Me.CmbProvinciaEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbProvinciaEnvio.ContentType = CType(0,Pribeza.WinForms.DbContentType)
        Me.CmbProvinciaEnvio.DataBaseField = "ProvinciaEnvio"
        Me.CmbProvinciaEnvio.DataBaseValue = CType("",Object)
        Me.CmbProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvinciaEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvinciaEnvio.Location = New System.Drawing.Point(264, 21)
        Me.CmbProvinciaEnvio.MaxLength = 100
        Me.CmbProvinciaEnvio.Name = "CmbProvinciaEnvio"
        Me.CmbProvinciaEnvio.RelatedForm = Nothing
        Me.CmbProvinciaEnvio.Size = New System.Drawing.Size(112, 21)
        Me.CmbProvinciaEnvio.TabIndex = 6
        '
        'CmbPaisEnvio
        '
        Me.CmbPaisEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbPaisEnvio.ContentType = CType(3,Pribeza.WinForms.DbContentType)
        Me.CmbPaisEnvio.DataBaseField = "PaisEnvio"
        Me.CmbPaisEnvio.DataBaseValue = Nothing
        Me.CmbPaisEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPaisEnvio.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPaisEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaisEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPaisEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmbPaisEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPaisEnvio.Location = New System.Drawing.Point(382, 21)
        Me.CmbPaisEnvio.MaxLength = 2
        Me.CmbPaisEnvio.Name = "CmbPaisEnvio"
        Me.CmbPaisEnvio.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPaisEnvio.Size = New System.Drawing.Size(113, 21)
        Me.CmbPaisEnvio.TabIndex = 8
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = true
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = CType("",Object)
        Me.InitializeComponentPart2
        Me.InitializeComponentPart3
        Me.InitializeComponentPart4
        Me.InitializeComponentPart5
        Me.InitializeComponentPart6
        Me.InitializeComponentPart7
    End Sub

End Class
End Namespace
