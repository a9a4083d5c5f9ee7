Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TxtNombreFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaIvaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaReqCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaIvaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaReqVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaDtoPpCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaRetencionesCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaIRPFCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaPortesCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaDtoPpVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaRetencionesVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaIRPFVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaPortesVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaRappelCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaSuplidosCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaIvaNoDeducible = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaRappelVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaSuplidosVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaAranceles = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaRemesas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaISPCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaISPVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TabEmpresa = New System.Windows.Forms.TabControl()
        Me.TbpDatosGenerales = New System.Windows.Forms.TabPage()
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoEntidad = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoEntidad = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbGroups = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblRegMercantil = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPersonaContacto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.LblGrupo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPoblacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFax = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtProvincia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtRegistroMercantil = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPersonaContacto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPaginaWeb = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelfContacto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPaginaWeb = New FENLEREN.Windows.BaseControls.TextBox()
        Me.txtTelfContacto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TbpMasDatos = New System.Windows.Forms.TabPage()
        Me.RadioBoxGroup2 = New Pribeza.WinForms.RadioBoxGroup()
        Me.PnCertificado = New System.Windows.Forms.Panel()
        Me.TxtCaducaCert = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtEmisorCert = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCaducaCert = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombreCert = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblEmisorCert = New FENLEREN.Windows.BaseControls.Label()
        Me.ToolCertificado = New System.Windows.Forms.ToolStrip()
        Me.TsOpenCert = New System.Windows.Forms.ToolStripButton()
        Me.TsDeleteCert = New System.Windows.Forms.ToolStripButton()
        Me.LblNombreCert = New FENLEREN.Windows.BaseControls.Label()
        Me.GbColorMenu = New System.Windows.Forms.GroupBox()
        Me.CmdMenuColor = New System.Windows.Forms.Button()
        Me.ChkMenuColor = New System.Windows.Forms.CheckBox()
        Me.LblCertificado = New FENLEREN.Windows.BaseControls.Label()
        Me.LblLOPD = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtLopd = New FENLEREN.Windows.BaseControls.TextBox()
        Me.PnLogotipo = New System.Windows.Forms.Panel()
        Me.ImgLogotipo = New System.Windows.Forms.PictureBox()
        Me.ToolLogotipo = New System.Windows.Forms.ToolStrip()
        Me.CmdOpenLogotipo = New System.Windows.Forms.ToolStripButton()
        Me.CmdDeleteLogotipo = New System.Windows.Forms.ToolStripButton()
        Me.LblLogotipo = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpConfiguracion = New System.Windows.Forms.TabPage()
        Me.GbComportamientos = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New Pribeza.WinForms.CheckBox()
        Me.ChkColoreaPreciosManuales = New Pribeza.WinForms.CheckBox()
        Me.ChkPrecioPorCantidad = New Pribeza.WinForms.CheckBox()
        Me.ChkMostrarMargenesMovimientos = New Pribeza.WinForms.CheckBox()
        Me.TxtDiasEntregaPedidos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDiasValidezPresupuestos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.ChkLongitudFijaArticulo = New Pribeza.WinForms.CheckBox()
        Me.RadioBoxGroup1 = New Pribeza.WinForms.RadioBoxGroup()
        Me.RbDtosEnLinea = New Pribeza.WinForms.RadioBoxGroup()
        Me.ChkAlbaranesIVAIncluido = New Pribeza.WinForms.CheckBox()
        Me.ChkUbicacion = New Pribeza.WinForms.CheckBox()
        Me.RbTipoNombreFiscal = New Pribeza.WinForms.RadioBoxGroup()
        Me.LblDiasEntregaPedidos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDiasValidezPresupuestos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblUds = New FENLEREN.Windows.BaseControls.Label()
        Me.RbLoteAutomatico = New Pribeza.WinForms.RadioBoxGroup()
        Me.ChkUdMedida = New Pribeza.WinForms.CheckBox()
        Me.LblPrecioVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkServirPedido_Sin_AlmacenAutomatico = New Pribeza.WinForms.CheckBox()
        Me.ChkAlmacenPorLinea = New Pribeza.WinForms.CheckBox()
        Me.TxtDecimalesUds = New Pribeza.WinForms.NumericUpdown()
        Me.ChkVariantes = New Pribeza.WinForms.CheckBox()
        Me.TxtDtoCompra = New Pribeza.WinForms.NumericUpdown()
        Me.ChkRoturaStock = New Pribeza.WinForms.CheckBox()
        Me.LblDtoCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPrecioCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDtoVenta = New Pribeza.WinForms.NumericUpdown()
        Me.TxtDecimalesVenta = New Pribeza.WinForms.NumericUpdown()
        Me.TxtCdarChars = New Pribeza.WinForms.NumericUpdown()
        Me.TxtDecimalesCompra = New Pribeza.WinForms.NumericUpdown()
        Me.ChkFechaCad = New Pribeza.WinForms.CheckBox()
        Me.LblIvaPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkUsaLote = New Pribeza.WinForms.CheckBox()
        Me.LblDtoVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbIvaPortes = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.GbOpcDefectoGeneral = New System.Windows.Forms.GroupBox()
        Me.LblFPago = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFPago = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton()
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchFPago = New Pribeza.WinForms.SearchButton()
        Me.LblNombreFPago = New FENLEREN.Windows.BaseControls.Label()
        Me.GbSeries = New System.Windows.Forms.GroupBox()
        Me.TxtSerieAlbCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSerieAlbCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeriePedCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSeriePedCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSerieDevCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSerieDevCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSerieFactVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSerieFactVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSerieAlbVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSerieAlbVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeriePedVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSeriePedVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeriePresupVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSeriePresupVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSerieTickets = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSerieTickets = New FENLEREN.Windows.BaseControls.Label()
        Me.GbTPV = New System.Windows.Forms.GroupBox()
        Me.LblDtoPuntos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblConvercionEuroPuntos = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDtoPuntos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtConvercionEuroPuntos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblClienteTpv = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtClienteTpv = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
        Me.LblNombreCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkLineaRapida = New Pribeza.WinForms.CheckBox()
        Me.ChkUnirLineas = New Pribeza.WinForms.CheckBox()
        Me.ChkAutoPrint = New Pribeza.WinForms.CheckBox()
        Me.TbpContabilidad = New System.Windows.Forms.TabPage()
        Me.LblFechaBloqueo = New System.Windows.Forms.GroupBox()
        Me.TxtFechaBloqueo = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.Label3 = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkServidorPruebasSII = New Pribeza.WinForms.CheckBox()
        Me.ChkIvaDiferido = New Pribeza.WinForms.CheckBox()
        Me.TxtPgcChars = New Pribeza.WinForms.NumericUpdown()
        Me.LblPgcChars = New FENLEREN.Windows.BaseControls.Label()
        Me.RbgApuntesNegativos = New Pribeza.WinForms.RadioBoxGroup()
        Me.RbgContrapartidaRemesas = New Pribeza.WinForms.RadioBoxGroup()
        Me.RbgFechaFactRecb = New Pribeza.WinForms.RadioBoxGroup()
        Me.TbpCuentasCont = New System.Windows.Forms.TabPage()
        Me.TlpCuentasContables = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdCtaVentasRectificativas = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.TxtCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaCompras = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaIvaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaReqCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaIvaCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaReqCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaVentas = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaIvaVentas = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaIvaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaReqVentas = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaReqVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaDtoPpCompras = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaDtoPpCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCuentasCompras = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblCuentasVentas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TxtCtaRetencionesCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaIRPFCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaPortesCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaDtoPpVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaRetencionesVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaIRPFVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaPortesVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaRetencionesCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaIRPFCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaPortesCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaDtoPpVentas = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaRetencionesVentas = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaIRPFVentas = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaPortesVentas = New Pribeza.WinForms.SearchButton()
        Me.TxtCtaRappelCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaSuplidosCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaIvaNoDeducible = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaRappelVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaSuplidosVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaRappelCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaSuplidosCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaIvaNoDeducible = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaRappelVentas = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaSuplidosVentas = New Pribeza.WinForms.SearchButton()
        Me.LblCtaBaseImponible = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaIva = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaReq = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaDtoPp = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaRetenciones = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaIRPF = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaIVANoDeducible = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaSuplidos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaRappels = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaAranceles = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaAranceles = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaAranceles = New Pribeza.WinForms.SearchButton()
        Me.LblTitulosCuentasCont = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblExportConta = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TxtCtaRemesas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaRemesas = New Pribeza.WinForms.SearchButton()
        Me.LblCtaRemesas = New FENLEREN.Windows.BaseControls.Label()
        Me.PnExportConta = New System.Windows.Forms.Panel()
        Me.TxtReqCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblReqCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtExportaReqVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblExportaReqVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtExportaIvaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblExportaIvaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtExportaIvaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblExportaIvaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtExportaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblExportaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtExportaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblExportaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtExportaEmpresa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblExportaEmpresa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaISP = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaISPCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCtaISPVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCtaISPCompras = New Pribeza.WinForms.SearchButton()
        Me.CmdCtaISPVentas = New Pribeza.WinForms.SearchButton()
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.TxtID = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.TGrupos = New FENLEREN.Data.MainTables.GruposEmpresas()
        Me.TEmpresas = New FENLEREN.Data.MainTables.Empresas()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabEmpresa.SuspendLayout()
        Me.TbpDatosGenerales.SuspendLayout()
        Me.TbpMasDatos.SuspendLayout()
        Me.PnCertificado.SuspendLayout()
        Me.ToolCertificado.SuspendLayout()
        Me.GbColorMenu.SuspendLayout()
        Me.PnLogotipo.SuspendLayout()
        CType(Me.ImgLogotipo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolLogotipo.SuspendLayout()
        Me.TbpConfiguracion.SuspendLayout()
        Me.GbComportamientos.SuspendLayout()
        CType(Me.TxtDecimalesUds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDtoCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDtoVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDecimalesVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCdarChars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDecimalesCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbOpcDefectoGeneral.SuspendLayout()
        Me.GbSeries.SuspendLayout()
        Me.GbTPV.SuspendLayout()
        Me.TbpContabilidad.SuspendLayout()
        Me.LblFechaBloqueo.SuspendLayout()
        CType(Me.TxtPgcChars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpCuentasCont.SuspendLayout()
        Me.TlpCuentasContables.SuspendLayout()
        Me.PnExportConta.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainToolTip
        '
        Me.MainToolTip.AutoPopDelay = 150000
        Me.MainToolTip.InitialDelay = 500
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ReshowDelay = 100
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información de ayuda"
        '
        'TxtNombreFPago
        '
        Me.TxtNombreFPago.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.DataBaseField = Nothing
        Me.TxtNombreFPago.DataBaseValue = ""
        Me.TxtNombreFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFPago.Location = New System.Drawing.Point(165, 46)
        Me.TxtNombreFPago.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreFPago.Name = "TxtNombreFPago"
        Me.TxtNombreFPago.ReadOnly = True
        Me.TxtNombreFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.RelatedForm = Nothing
        Me.TxtNombreFPago.RelatedTable = Nothing
        Me.TxtNombreFPago.Size = New System.Drawing.Size(512, 22)
        Me.TxtNombreFPago.TabIndex = 4
        Me.TxtNombreFPago.TabStop = False
        '
        'TxtNombreTarifa
        '
        Me.TxtNombreTarifa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = ""
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(165, 94)
        Me.TxtNombreTarifa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(512, 22)
        Me.TxtNombreTarifa.TabIndex = 9
        Me.TxtNombreTarifa.TabStop = False
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.DataBaseField = Nothing
        Me.TxtNombreCliente.DataBaseValue = ""
        Me.TxtNombreCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCliente.Location = New System.Drawing.Point(181, 46)
        Me.TxtNombreCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.ReadOnly = True
        Me.TxtNombreCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.RelatedForm = Nothing
        Me.TxtNombreCliente.RelatedTable = Nothing
        Me.TxtNombreCliente.Size = New System.Drawing.Size(395, 22)
        Me.TxtNombreCliente.TabIndex = 4
        Me.TxtNombreCliente.TabStop = False
        '
        'TxtNombreCtaVentasRectificativas
        '
        Me.TxtNombreCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaVentasRectificativas.DataBaseField = Nothing
        Me.TxtNombreCtaVentasRectificativas.DataBaseValue = ""
        Me.TxtNombreCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaVentasRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaVentasRectificativas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaVentasRectificativas.Location = New System.Drawing.Point(884, 458)
        Me.TxtNombreCtaVentasRectificativas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaVentasRectificativas.Name = "TxtNombreCtaVentasRectificativas"
        Me.TxtNombreCtaVentasRectificativas.ReadOnly = True
        Me.TxtNombreCtaVentasRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaVentasRectificativas.RelatedForm = Nothing
        Me.TxtNombreCtaVentasRectificativas.RelatedTable = Nothing
        Me.TxtNombreCtaVentasRectificativas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaVentasRectificativas.TabIndex = 88
        Me.TxtNombreCtaVentasRectificativas.TabStop = False
        '
        'TxtNombreCtaCompras
        '
        Me.TxtNombreCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaCompras.DataBaseField = Nothing
        Me.TxtNombreCtaCompras.DataBaseValue = ""
        Me.TxtNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaCompras.Location = New System.Drawing.Point(302, 29)
        Me.TxtNombreCtaCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaCompras.Name = "TxtNombreCtaCompras"
        Me.TxtNombreCtaCompras.ReadOnly = True
        Me.TxtNombreCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaCompras.RelatedForm = Nothing
        Me.TxtNombreCtaCompras.RelatedTable = Nothing
        Me.TxtNombreCtaCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaCompras.TabIndex = 6
        Me.TxtNombreCtaCompras.TabStop = False
        '
        'TxtNombreCtaIvaCompras
        '
        Me.TxtNombreCtaIvaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaIvaCompras.DataBaseField = Nothing
        Me.TxtNombreCtaIvaCompras.DataBaseValue = ""
        Me.TxtNombreCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaIvaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaIvaCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaIvaCompras.Location = New System.Drawing.Point(302, 62)
        Me.TxtNombreCtaIvaCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaIvaCompras.Name = "TxtNombreCtaIvaCompras"
        Me.TxtNombreCtaIvaCompras.ReadOnly = True
        Me.TxtNombreCtaIvaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaIvaCompras.RelatedForm = Nothing
        Me.TxtNombreCtaIvaCompras.RelatedTable = Nothing
        Me.TxtNombreCtaIvaCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaIvaCompras.TabIndex = 13
        Me.TxtNombreCtaIvaCompras.TabStop = False
        '
        'TxtNombreCtaReqCompras
        '
        Me.TxtNombreCtaReqCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaReqCompras.DataBaseField = Nothing
        Me.TxtNombreCtaReqCompras.DataBaseValue = ""
        Me.TxtNombreCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaReqCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaReqCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaReqCompras.Location = New System.Drawing.Point(302, 95)
        Me.TxtNombreCtaReqCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaReqCompras.Name = "TxtNombreCtaReqCompras"
        Me.TxtNombreCtaReqCompras.ReadOnly = True
        Me.TxtNombreCtaReqCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaReqCompras.RelatedForm = Nothing
        Me.TxtNombreCtaReqCompras.RelatedTable = Nothing
        Me.TxtNombreCtaReqCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaReqCompras.TabIndex = 20
        Me.TxtNombreCtaReqCompras.TabStop = False
        '
        'TxtNombreCtaVentas
        '
        Me.TxtNombreCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaVentas.DataBaseField = Nothing
        Me.TxtNombreCtaVentas.DataBaseValue = ""
        Me.TxtNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaVentas.Location = New System.Drawing.Point(884, 29)
        Me.TxtNombreCtaVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaVentas.Name = "TxtNombreCtaVentas"
        Me.TxtNombreCtaVentas.ReadOnly = True
        Me.TxtNombreCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaVentas.RelatedForm = Nothing
        Me.TxtNombreCtaVentas.RelatedTable = Nothing
        Me.TxtNombreCtaVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaVentas.TabIndex = 9
        Me.TxtNombreCtaVentas.TabStop = False
        '
        'TxtNombreCtaIvaVentas
        '
        Me.TxtNombreCtaIvaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaIvaVentas.DataBaseField = Nothing
        Me.TxtNombreCtaIvaVentas.DataBaseValue = ""
        Me.TxtNombreCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaIvaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaIvaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaIvaVentas.Location = New System.Drawing.Point(884, 62)
        Me.TxtNombreCtaIvaVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaIvaVentas.Name = "TxtNombreCtaIvaVentas"
        Me.TxtNombreCtaIvaVentas.ReadOnly = True
        Me.TxtNombreCtaIvaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaIvaVentas.RelatedForm = Nothing
        Me.TxtNombreCtaIvaVentas.RelatedTable = Nothing
        Me.TxtNombreCtaIvaVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaIvaVentas.TabIndex = 16
        Me.TxtNombreCtaIvaVentas.TabStop = False
        '
        'TxtNombreCtaReqVentas
        '
        Me.TxtNombreCtaReqVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaReqVentas.DataBaseField = Nothing
        Me.TxtNombreCtaReqVentas.DataBaseValue = ""
        Me.TxtNombreCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaReqVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaReqVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaReqVentas.Location = New System.Drawing.Point(884, 95)
        Me.TxtNombreCtaReqVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaReqVentas.Name = "TxtNombreCtaReqVentas"
        Me.TxtNombreCtaReqVentas.ReadOnly = True
        Me.TxtNombreCtaReqVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaReqVentas.RelatedForm = Nothing
        Me.TxtNombreCtaReqVentas.RelatedTable = Nothing
        Me.TxtNombreCtaReqVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaReqVentas.TabIndex = 23
        Me.TxtNombreCtaReqVentas.TabStop = False
        '
        'TxtNombreCtaDtoPpCompras
        '
        Me.TxtNombreCtaDtoPpCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaDtoPpCompras.DataBaseField = Nothing
        Me.TxtNombreCtaDtoPpCompras.DataBaseValue = ""
        Me.TxtNombreCtaDtoPpCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaDtoPpCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaDtoPpCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaDtoPpCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaDtoPpCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaDtoPpCompras.Location = New System.Drawing.Point(302, 161)
        Me.TxtNombreCtaDtoPpCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaDtoPpCompras.Name = "TxtNombreCtaDtoPpCompras"
        Me.TxtNombreCtaDtoPpCompras.ReadOnly = True
        Me.TxtNombreCtaDtoPpCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaDtoPpCompras.RelatedForm = Nothing
        Me.TxtNombreCtaDtoPpCompras.RelatedTable = Nothing
        Me.TxtNombreCtaDtoPpCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaDtoPpCompras.TabIndex = 34
        Me.TxtNombreCtaDtoPpCompras.TabStop = False
        '
        'TxtNombreCtaRetencionesCompras
        '
        Me.TxtNombreCtaRetencionesCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaRetencionesCompras.DataBaseField = Nothing
        Me.TxtNombreCtaRetencionesCompras.DataBaseValue = ""
        Me.TxtNombreCtaRetencionesCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaRetencionesCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaRetencionesCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaRetencionesCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaRetencionesCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaRetencionesCompras.Location = New System.Drawing.Point(302, 194)
        Me.TxtNombreCtaRetencionesCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaRetencionesCompras.Name = "TxtNombreCtaRetencionesCompras"
        Me.TxtNombreCtaRetencionesCompras.ReadOnly = True
        Me.TxtNombreCtaRetencionesCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaRetencionesCompras.RelatedForm = Nothing
        Me.TxtNombreCtaRetencionesCompras.RelatedTable = Nothing
        Me.TxtNombreCtaRetencionesCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaRetencionesCompras.TabIndex = 41
        Me.TxtNombreCtaRetencionesCompras.TabStop = False
        '
        'TxtNombreCtaIRPFCompras
        '
        Me.TxtNombreCtaIRPFCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaIRPFCompras.DataBaseField = Nothing
        Me.TxtNombreCtaIRPFCompras.DataBaseValue = ""
        Me.TxtNombreCtaIRPFCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaIRPFCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaIRPFCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaIRPFCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaIRPFCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaIRPFCompras.Location = New System.Drawing.Point(302, 227)
        Me.TxtNombreCtaIRPFCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaIRPFCompras.Name = "TxtNombreCtaIRPFCompras"
        Me.TxtNombreCtaIRPFCompras.ReadOnly = True
        Me.TxtNombreCtaIRPFCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaIRPFCompras.RelatedForm = Nothing
        Me.TxtNombreCtaIRPFCompras.RelatedTable = Nothing
        Me.TxtNombreCtaIRPFCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaIRPFCompras.TabIndex = 48
        Me.TxtNombreCtaIRPFCompras.TabStop = False
        '
        'TxtNombreCtaPortesCompras
        '
        Me.TxtNombreCtaPortesCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaPortesCompras.DataBaseField = Nothing
        Me.TxtNombreCtaPortesCompras.DataBaseValue = ""
        Me.TxtNombreCtaPortesCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaPortesCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaPortesCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaPortesCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaPortesCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaPortesCompras.Location = New System.Drawing.Point(302, 260)
        Me.TxtNombreCtaPortesCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaPortesCompras.Name = "TxtNombreCtaPortesCompras"
        Me.TxtNombreCtaPortesCompras.ReadOnly = True
        Me.TxtNombreCtaPortesCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaPortesCompras.RelatedForm = Nothing
        Me.TxtNombreCtaPortesCompras.RelatedTable = Nothing
        Me.TxtNombreCtaPortesCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaPortesCompras.TabIndex = 55
        Me.TxtNombreCtaPortesCompras.TabStop = False
        '
        'TxtNombreCtaDtoPpVentas
        '
        Me.TxtNombreCtaDtoPpVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaDtoPpVentas.DataBaseField = Nothing
        Me.TxtNombreCtaDtoPpVentas.DataBaseValue = ""
        Me.TxtNombreCtaDtoPpVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaDtoPpVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaDtoPpVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaDtoPpVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaDtoPpVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaDtoPpVentas.Location = New System.Drawing.Point(884, 161)
        Me.TxtNombreCtaDtoPpVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaDtoPpVentas.Name = "TxtNombreCtaDtoPpVentas"
        Me.TxtNombreCtaDtoPpVentas.ReadOnly = True
        Me.TxtNombreCtaDtoPpVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaDtoPpVentas.RelatedForm = Nothing
        Me.TxtNombreCtaDtoPpVentas.RelatedTable = Nothing
        Me.TxtNombreCtaDtoPpVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaDtoPpVentas.TabIndex = 37
        Me.TxtNombreCtaDtoPpVentas.TabStop = False
        '
        'TxtNombreCtaRetencionesVentas
        '
        Me.TxtNombreCtaRetencionesVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaRetencionesVentas.DataBaseField = Nothing
        Me.TxtNombreCtaRetencionesVentas.DataBaseValue = ""
        Me.TxtNombreCtaRetencionesVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaRetencionesVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaRetencionesVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaRetencionesVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaRetencionesVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaRetencionesVentas.Location = New System.Drawing.Point(884, 194)
        Me.TxtNombreCtaRetencionesVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaRetencionesVentas.Name = "TxtNombreCtaRetencionesVentas"
        Me.TxtNombreCtaRetencionesVentas.ReadOnly = True
        Me.TxtNombreCtaRetencionesVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaRetencionesVentas.RelatedForm = Nothing
        Me.TxtNombreCtaRetencionesVentas.RelatedTable = Nothing
        Me.TxtNombreCtaRetencionesVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaRetencionesVentas.TabIndex = 44
        Me.TxtNombreCtaRetencionesVentas.TabStop = False
        '
        'TxtNombreCtaIRPFVentas
        '
        Me.TxtNombreCtaIRPFVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaIRPFVentas.DataBaseField = Nothing
        Me.TxtNombreCtaIRPFVentas.DataBaseValue = ""
        Me.TxtNombreCtaIRPFVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaIRPFVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaIRPFVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaIRPFVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaIRPFVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaIRPFVentas.Location = New System.Drawing.Point(884, 227)
        Me.TxtNombreCtaIRPFVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaIRPFVentas.Name = "TxtNombreCtaIRPFVentas"
        Me.TxtNombreCtaIRPFVentas.ReadOnly = True
        Me.TxtNombreCtaIRPFVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaIRPFVentas.RelatedForm = Nothing
        Me.TxtNombreCtaIRPFVentas.RelatedTable = Nothing
        Me.TxtNombreCtaIRPFVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaIRPFVentas.TabIndex = 51
        Me.TxtNombreCtaIRPFVentas.TabStop = False
        '
        'TxtNombreCtaPortesVentas
        '
        Me.TxtNombreCtaPortesVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaPortesVentas.DataBaseField = Nothing
        Me.TxtNombreCtaPortesVentas.DataBaseValue = ""
        Me.TxtNombreCtaPortesVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaPortesVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaPortesVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaPortesVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaPortesVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaPortesVentas.Location = New System.Drawing.Point(884, 260)
        Me.TxtNombreCtaPortesVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaPortesVentas.Name = "TxtNombreCtaPortesVentas"
        Me.TxtNombreCtaPortesVentas.ReadOnly = True
        Me.TxtNombreCtaPortesVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaPortesVentas.RelatedForm = Nothing
        Me.TxtNombreCtaPortesVentas.RelatedTable = Nothing
        Me.TxtNombreCtaPortesVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaPortesVentas.TabIndex = 58
        Me.TxtNombreCtaPortesVentas.TabStop = False
        '
        'TxtNombreCtaRappelCompras
        '
        Me.TxtNombreCtaRappelCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaRappelCompras.DataBaseField = Nothing
        Me.TxtNombreCtaRappelCompras.DataBaseValue = ""
        Me.TxtNombreCtaRappelCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaRappelCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaRappelCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaRappelCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaRappelCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaRappelCompras.Location = New System.Drawing.Point(302, 293)
        Me.TxtNombreCtaRappelCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaRappelCompras.Name = "TxtNombreCtaRappelCompras"
        Me.TxtNombreCtaRappelCompras.ReadOnly = True
        Me.TxtNombreCtaRappelCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaRappelCompras.RelatedForm = Nothing
        Me.TxtNombreCtaRappelCompras.RelatedTable = Nothing
        Me.TxtNombreCtaRappelCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaRappelCompras.TabIndex = 62
        Me.TxtNombreCtaRappelCompras.TabStop = False
        '
        'TxtNombreCtaSuplidosCompras
        '
        Me.TxtNombreCtaSuplidosCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaSuplidosCompras.DataBaseField = Nothing
        Me.TxtNombreCtaSuplidosCompras.DataBaseValue = ""
        Me.TxtNombreCtaSuplidosCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaSuplidosCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaSuplidosCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaSuplidosCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaSuplidosCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaSuplidosCompras.Location = New System.Drawing.Point(302, 326)
        Me.TxtNombreCtaSuplidosCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaSuplidosCompras.Name = "TxtNombreCtaSuplidosCompras"
        Me.TxtNombreCtaSuplidosCompras.ReadOnly = True
        Me.TxtNombreCtaSuplidosCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaSuplidosCompras.RelatedForm = Nothing
        Me.TxtNombreCtaSuplidosCompras.RelatedTable = Nothing
        Me.TxtNombreCtaSuplidosCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaSuplidosCompras.TabIndex = 69
        Me.TxtNombreCtaSuplidosCompras.TabStop = False
        '
        'TxtNombreCtaIvaNoDeducible
        '
        Me.TxtNombreCtaIvaNoDeducible.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaIvaNoDeducible.DataBaseField = Nothing
        Me.TxtNombreCtaIvaNoDeducible.DataBaseValue = ""
        Me.TxtNombreCtaIvaNoDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaIvaNoDeducible.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaIvaNoDeducible.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaIvaNoDeducible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaIvaNoDeducible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaIvaNoDeducible.Location = New System.Drawing.Point(302, 359)
        Me.TxtNombreCtaIvaNoDeducible.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaIvaNoDeducible.Name = "TxtNombreCtaIvaNoDeducible"
        Me.TxtNombreCtaIvaNoDeducible.ReadOnly = True
        Me.TxtNombreCtaIvaNoDeducible.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaIvaNoDeducible.RelatedForm = Nothing
        Me.TxtNombreCtaIvaNoDeducible.RelatedTable = Nothing
        Me.TxtNombreCtaIvaNoDeducible.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaIvaNoDeducible.TabIndex = 76
        Me.TxtNombreCtaIvaNoDeducible.TabStop = False
        '
        'TxtNombreCtaRappelVentas
        '
        Me.TxtNombreCtaRappelVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaRappelVentas.DataBaseField = Nothing
        Me.TxtNombreCtaRappelVentas.DataBaseValue = ""
        Me.TxtNombreCtaRappelVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaRappelVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaRappelVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaRappelVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaRappelVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaRappelVentas.Location = New System.Drawing.Point(884, 293)
        Me.TxtNombreCtaRappelVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaRappelVentas.Name = "TxtNombreCtaRappelVentas"
        Me.TxtNombreCtaRappelVentas.ReadOnly = True
        Me.TxtNombreCtaRappelVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaRappelVentas.RelatedForm = Nothing
        Me.TxtNombreCtaRappelVentas.RelatedTable = Nothing
        Me.TxtNombreCtaRappelVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaRappelVentas.TabIndex = 65
        Me.TxtNombreCtaRappelVentas.TabStop = False
        '
        'TxtNombreCtaSuplidosVentas
        '
        Me.TxtNombreCtaSuplidosVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaSuplidosVentas.DataBaseField = Nothing
        Me.TxtNombreCtaSuplidosVentas.DataBaseValue = ""
        Me.TxtNombreCtaSuplidosVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaSuplidosVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaSuplidosVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaSuplidosVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaSuplidosVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaSuplidosVentas.Location = New System.Drawing.Point(884, 326)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
End Namespace
