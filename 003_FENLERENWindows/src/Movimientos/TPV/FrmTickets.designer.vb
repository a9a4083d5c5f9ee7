Namespace Movimientos.TPV
Partial Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTickets))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNombreCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelefonos = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbRegimenIVA = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTarjeta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDtoTarjeta = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtNombreCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row00 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTicket = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblHora = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtHora = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFormaPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFormaCobro = New FENLEREN.Windows.BaseControls.Label()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtFactEmi = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFactEmi = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchAlmacen = New Pribeza.WinForms.SearchButton()
        Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.LblNombreAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.TabTickets = New FENLEREN.Windows.BaseControls.CustomTabControl()
        Me.TbpMasDatos = New System.Windows.Forms.TabPage()
        Me.TlpMasDatos = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtReferencia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblReferencia = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDtoRedondeo = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblDtoRedondeo = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton()
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreTarjeta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTJDto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTjDto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTjDto = New FENLEREN.Data.Maestros.Otros.TarjetasDescuento()
        Me.CmdSearchTjtDto = New Pribeza.WinForms.SearchButton()
        Me.LblDtoTarjeta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas()
        Me.CmdSearchCaja = New Pribeza.WinForms.SearchButton()
        Me.LblNombreCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCierreCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCierreCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.LblReserva = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtReserva = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TlpPuntos = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPuntosManuales = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPuntosManuales = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPuntosObtenidos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPuntosGastados = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoPuntos = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPuntosObtenidos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtPuntosGastados = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDtoPuntos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEurosObtenidos = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEurosObtenidos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPuntosDisponibles = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPuntosDisponibles = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtEurosDisponibles = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEurosDisponibles = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpDatosCliente = New System.Windows.Forms.TabPage()
        Me.TbDatosCliente = New System.Windows.Forms.TableLayoutPanel()
        Me.Row21 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label()
        Me.Row22 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label()
        Me.Row23 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRegimenIVA = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpObservaciones = New System.Windows.Forms.TabPage()
        Me.Row30 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblObservacionesPantalla = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservacionesPantalla = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblObservacionesImpresora = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservacionesImpresora = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TbpCobros = New System.Windows.Forms.TabPage()
        Me.LstPagos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFechaPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCajaPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVendedorPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClComentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCierrePago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImportePago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUnidades = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDto = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClMrgNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClMrgPmp = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCoste = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClTipoIVA = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDtoRedondeo = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.LTickets = New FENLEREN.Data.Movimientos.Almacen.LTickets()
        Me.TlpTotales = New System.Windows.Forms.TableLayoutPanel()
        Me.PnAnticipo = New System.Windows.Forms.Panel()
        Me.LblAnticipo = New Pribeza.WinForms.Label()
        Me.TxtAnticipo = New Pribeza.WinForms.NumericTextBox()
        Me.PnPendiente = New System.Windows.Forms.Panel()
        Me.LblPendiente = New Pribeza.WinForms.Label()
        Me.TxtPendiente = New Pribeza.WinForms.NumericTextBox()
        Me.PnEntrega = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanelLabels = New System.Windows.Forms.FlowLayoutPanel()
        Me.LblEntrega = New Pribeza.WinForms.Label()
        Me.LblTarjeta = New Pribeza.WinForms.Label()
        Me.LblOtros = New Pribeza.WinForms.Label()
        Me.LblVales = New Pribeza.WinForms.Label()
        Me.LblTalon = New Pribeza.WinForms.Label()
        Me.LblPagado = New Pribeza.WinForms.Label()
        Me.FlowLayoutPanelText = New System.Windows.Forms.FlowLayoutPanel()
        Me.TxtEntrega = New Pribeza.WinForms.NumericTextBox()
        Me.TxtTarjeta = New Pribeza.WinForms.NumericTextBox()
        Me.TxtOtros = New Pribeza.WinForms.NumericTextBox()
        Me.TxtVales = New Pribeza.WinForms.NumericTextBox()
        Me.TxtTalon = New Pribeza.WinForms.NumericTextBox()
        Me.TxtPagado = New Pribeza.WinForms.NumericTextBox()
        Me.Pncambio = New System.Windows.Forms.Panel()
        Me.TxtCambio = New Pribeza.WinForms.NumericTextBox()
        Me.LblCambio = New Pribeza.WinForms.Label()
        Me.PnTotal = New System.Windows.Forms.Panel()
        Me.TxtTotal = New Pribeza.WinForms.NumericTextBox()
        Me.LblTotal = New Pribeza.WinForms.Label()
        Me.LblUds = New Pribeza.WinForms.Label()
        Me.TTickets = New FENLEREN.Data.Movimientos.Almacen.Tickets()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsPrintNormal = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsPrintRegalo = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsPrintA4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsPreview = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.TsAlbaranar = New System.Windows.Forms.ToolStripButton()
        Me.CmdParking = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsOpenCashDrawer = New System.Windows.Forms.ToolStripButton()
        Me.CmdCobrar = New System.Windows.Forms.ToolStripButton()
        Me.CmdBorrarPago = New System.Windows.Forms.ToolStripButton()
        Me.MainTab = New System.Windows.Forms.TabControl()
        Me.TpbTicket = New System.Windows.Forms.TabPage()
        Me.TbpParking = New System.Windows.Forms.TabPage()
        Me.TbParkingLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblParking = New FENLEREN.Windows.BaseControls.Label()
        Me.LstParking = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFechaParking = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVendedorParking = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFicalParking = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClComercialParking = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImporteParking = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TVales = New FENLEREN.Data.Movimientos.Tesoreria.Vales()
        Me.TUsoVales = New FENLEREN.Data.Movimientos.Tesoreria.ValesUso()
        Me.TEntregas = New FENLEREN.Data.Movimientos.Tesoreria.Entregas()
        Me.TPaises = New FENLEREN.Data.Maestros.Clientes.Paises()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row00.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.TabTickets.SuspendLayout()
        Me.TbpMasDatos.SuspendLayout()
        Me.TlpMasDatos.SuspendLayout()
        Me.TlpPuntos.SuspendLayout()
        Me.TbpDatosCliente.SuspendLayout()
        Me.TbDatosCliente.SuspendLayout()
        Me.Row21.SuspendLayout()
        Me.Row22.SuspendLayout()
        Me.Row23.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TbpObservaciones.SuspendLayout()
        Me.Row30.SuspendLayout()
        Me.TbpCobros.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTotales.SuspendLayout()
        Me.PnAnticipo.SuspendLayout()
        Me.PnPendiente.SuspendLayout()
        Me.PnEntrega.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanelLabels.SuspendLayout()
        Me.FlowLayoutPanelText.SuspendLayout()
        Me.Pncambio.SuspendLayout()
        Me.PnTotal.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.MainTab.SuspendLayout()
        Me.TpbTicket.SuspendLayout()
        Me.TbpParking.SuspendLayout()
        Me.TbParkingLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Value
        Me.CmbPoblacion.DataBaseField = "ClPoblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(107, 21)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(144, 21)
        Me.CmbPoblacion.TabIndex = 4
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Value
        Me.CmbProvincia.DataBaseField = "ClProvincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(257, 21)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(144, 21)
        Me.CmbProvincia.TabIndex = 6
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.DataBaseField = "ClNombreFiscal"
        Me.TxtNombreCliente.DataBaseValue = ""
        Me.TxtNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCliente.Location = New System.Drawing.Point(127, 21)
        Me.TxtNombreCliente.MaxLength = 200
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.ReadOnly = True
        Me.TxtNombreCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.RelatedForm = Nothing
        Me.TxtNombreCliente.RelatedTable = Nothing
        Me.TxtNombreCliente.Size = New System.Drawing.Size(499, 20)
        Me.TxtNombreCliente.TabIndex = 4
        Me.TxtNombreCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCliente, "Nombre Fiscal del Cliente")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "ClNombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.Location = New System.Drawing.Point(3, 21)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(222, 20)
        Me.TxtNombre.TabIndex = 1
        '
        'TxtApellido1
        '
        Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.DataBaseField = "ClApellido1"
        Me.TxtApellido1.DataBaseValue = ""
        Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(231, 21)
        Me.TxtApellido1.MaxLength = 100
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(157, 20)
        Me.TxtApellido1.TabIndex = 3
        '
        'TxtApellido2
        '
        Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.DataBaseField = "ClApellido2"
        Me.TxtApellido2.DataBaseValue = ""
        Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(394, 21)
        Me.TxtApellido2.MaxLength = 100
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(159, 20)
        Me.TxtApellido2.TabIndex = 5
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "ClNombreComercial"
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(3, 21)
        Me.TxtNombreComercial.MaxLength = 200
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(183, 20)
        Me.TxtNombreComercial.TabIndex = 1
        '
        'TxtTelefonos
        '
        Me.TxtTelefonos.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.DataBaseField = "ClTelfs"
        Me.TxtTelefonos.DataBaseValue = ""
        Me.TxtTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefonos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonos.Location = New System.Drawing.Point(192, 21)
        Me.TxtTelefonos.MaxLength = 25
        Me.TxtTelefonos.Name = "TxtTelefonos"
        Me.TxtTelefonos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.RelatedForm = Nothing
        Me.TxtTelefonos.RelatedTable = Nothing
        Me.TxtTelefonos.Size = New System.Drawing.Size(120, 20)
        Me.TxtTelefonos.TabIndex = 3
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.Color.Empty
        Me.TxtNif.DataBaseField = "ClNif"
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(318, 21)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(114, 20)
        Me.TxtNif.TabIndex = 5
        '
        'CmbTipoNif
        '
        Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNif.ContentType = Pribeza.WinForms.DbContentType.NullableIndex
        Me.CmbTipoNif.DataBaseField = "ClTipoNIF"
        Me.CmbTipoNif.DataBaseValue = Nothing
        Me.CmbTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoNif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoNif.DropDownWidth = 410
        Me.CmbTipoNif.EnableClear = True
        Me.CmbTipoNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio de residencia", "Certificado de residencia", "Otro documento probatorio", "No censado"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(438, 21)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(115, 21)
        Me.CmbTipoNif.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        '
        'CmbRegimenIVA
        '
        Me.CmbRegimenIVA.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIVA.ContentType = Pribeza.WinForms.DbContentType.Entero
        Me.CmbRegimenIVA.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIVA.DataBaseValue = -1
        Me.CmbRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIVA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIVA.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIVA.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Exportación", "Exento: Otros motivos"})
        Me.CmbRegimenIVA.Location = New System.Drawing.Point(3, 21)
        Me.CmbRegimenIVA.Name = "CmbRegimenIVA"
        Me.CmbRegimenIVA.RelatedForm = Nothing
        Me.CmbRegimenIVA.Size = New System.Drawing.Size(272, 21)
        Me.CmbRegimenIVA.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIVA, "Indica el régimen fiscal en el que se inscribe al cliente")
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "ClDomicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(281, 21)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(272, 20)
        Me.TxtDomicilio.TabIndex = 3
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodPostal.DataBaseField = "ClCP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Poblacion"
        FieldRelation1.RelatedControl = Me.CmbPoblacion
        FieldRelation2.FieldName = "Provincia"
        FieldRelation2.RelatedControl = Me.CmbProvincia
        Me.TxtCodPostal.RelatedFields.Add(FieldRelation1)
        Me.TxtCodPostal.RelatedFields.Add(FieldRelation2)
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostal.TabIndex = 1
        '
        'CmbPais
        '
        Me.CmbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(407, 21)
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(146, 21)
        Me.CmbPais.Sorted = True
        Me.CmbPais.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País de la dirección fiscal del Cliente")
        '
        'TxtNombreVendedor
        '
        Me.TxtNombreVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.DataBaseField = Nothing
        Me.TxtNombreVendedor.DataBaseValue = ""
        Me.TxtNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(127, 21)
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(499, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
        '
        'TxtNombreAlmacen
        '
        Me.TxtNombreAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.DataBaseField = Nothing
        Me.TxtNombreAlmacen.DataBaseValue = ""
        Me.TxtNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmacen.Location = New System.Drawing.Point(127, 21)
        Me.TxtNombreAlmacen.Name = "TxtNombreAlmacen"
        Me.TxtNombreAlmacen.ReadOnly = True
        Me.TxtNombreAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.RelatedForm = Nothing
        Me.TxtNombreAlmacen.RelatedTable = Nothing
        Me.TxtNombreAlmacen.Size = New System.Drawing.Size(259, 20)
        Me.TxtNombreAlmacen.TabIndex = 4
        Me.TxtNombreAlmacen.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmacen, "Nombre del almacén seleccionado")
        '
        'TxtNombreTarifa
        '
        Me.TxtNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = ""
        Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(225, 20)
        Me.TxtNombreTarifa.TabIndex = 4
        Me.TxtNombreTarifa.TabStop = False
        '
        'TxtNombreTarjeta
        '
        Me.TxtNombreTarjeta.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarjeta.DataBaseField = Nothing
        Me.TxtNombreTarjeta.DataBaseValue = ""
        Me.TxtNombreTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarjeta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarjeta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarjeta.Location = New System.Drawing.Point(97, 69)
        Me.TxtNombreTarjeta.Name = "TxtNombreTarjeta"
        Me.TxtNombreTarjeta.ReadOnly = True
        Me.TxtNombreTarjeta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarjeta.RelatedForm = Nothing
        Me.TxtNombreTarjeta.RelatedTable = Nothing
        Me.TxtNombreTarjeta.Size = New System.Drawing.Size(225, 20)
        Me.TxtNombreTarjeta.TabIndex = 11
        Me.TxtNombreTarjeta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTarjeta, "Descripción de la Tarjeta de Descuento")
        '
        'TxtDtoTarjeta
        '
        Me.TxtDtoTarjeta.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoTarjeta.DataBaseField = ""
        Me.TxtDtoTarjeta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDtoTarjeta.Decimals = CType(2, Byte)
        Me.TxtDtoTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoTarjeta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoTarjeta.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoTarjeta.Location = New System.Drawing.Point(328, 69)
        Me.TxtDtoTarjeta.MaxRecommendedValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.TxtDtoTarjeta.Maxvalue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoTarjeta.MinRecommendedValue = New Decimal(New Integer() {1569325055, 23283064, 0, -2147483648})
        Me.TxtDtoTarjeta.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoTarjeta.Name = "TxtDtoTarjeta"
        Me.TxtDtoTarjeta.ReadOnly = True
        Me.TxtDtoTarjeta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDtoTarjeta.Size = New System.Drawing.Size(109, 20)
        Me.TxtDtoTarjeta.TabIndex = 13
        Me.TxtDtoTarjeta.TabStop = False
        Me.TxtDtoTarjeta.Text = "0,00"
        Me.TxtDtoTarjeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoTarjeta, "Porcentaje de descuento general que se obtiene a través de la tarjeta.")
        Me.TxtDtoTarjeta.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtNombreCaja
        '
        Me.TxtNombreCaja.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.DataBaseField = Nothing
        Me.TxtNombreCaja.DataBaseValue = ""
        Me.TxtNombreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCaja.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCaja.Location = New System.Drawing.Point(97, 117)
        Me.TxtNombreCaja.Name = "TxtNombreCaja"
        Me.TxtNombreCaja.ReadOnly = True
        Me.TxtNombreCaja.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.RelatedForm = Nothing
        Me.TxtNombreCaja.RelatedTable = Nothing
        Me.TxtNombreCaja.Size = New System.Drawing.Size(225, 20)
        Me.TxtNombreCaja.TabIndex = 20
        Me.TxtNombreCaja.TabStop = False
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = CType(1, Short)
        Me.ClNombreVariante.ButtonImage = Nothing
        Me.ClNombreVariante.ColumnTitle = "Descripción"
        Me.ClNombreVariante.DataBaseField = Nothing
        Me.ClNombreVariante.DataTable = Nothing
        Me.ClNombreVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.Font = Nothing
        Me.ClNombreVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.FillWeight = 25
        Me.ClNombreVariante.MinimumWidth = 120
        Me.ClNombreVariante.Name = "ClNombreVariante"
        Me.ClNombreVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreVariante.ReadOnly = True
        Me.ClNombreVariante.RelatedForm = Nothing
        Me.ClNombreVariante.ShowSummaryCell = True
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DGVTextBoxCell6
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 120
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.Row00, 0, 0)
        Me.MainLayout.Controls.Add(Me.TabTickets, 1, 0)
        Me.MainLayout.Controls.Add(Me.DgvArticulos, 0, 1)
        Me.MainLayout.Controls.Add(Me.TlpTotales, 0, 2)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 207.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1270, 565)
        Me.MainLayout.TabIndex = 0
        '
        'Row00
        '
        Me.Row00.ColumnCount = 1
        Me.Row00.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row00.Controls.Add(Me.Row01, 0, 0)
        Me.Row00.Controls.Add(Me.Row02, 0, 1)
        Me.Row00.Controls.Add(Me.Row03, 0, 2)
        Me.Row00.Controls.Add(Me.Row04, 0, 3)
        Me.Row00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row00.Location = New System.Drawing.Point(0, 3)
        Me.Row00.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row00.Name = "Row00"
        Me.Row00.RowCount = 4
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row00.Size = New System.Drawing.Size(632, 201)
        Me.Row00.TabIndex = 0
        '
        'Row01
        '
        Me.Row01.ColumnCount = 4
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.LblTicket, 0, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblHora, 2, 0)
        Me.Row01.Controls.Add(Me.TxtHora, 2, 1)
        Me.Row01.Controls.Add(Me.TxtFormaPago, 3, 1)
        Me.Row01.Controls.Add(Me.LblFormaCobro, 3, 0)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Size = New System.Drawing.Size(629, 44)
        Me.Row01.TabIndex = 0
        '
        'LblTicket
        '
        Me.LblTicket.AutoSize = True
        Me.LblTicket.BackColor = System.Drawing.SystemColors.Control
        Me.LblTicket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTicket.Location = New System.Drawing.Point(3, 0)
        Me.LblTicket.Name = "LblTicket"
        Me.LblTicket.Size = New System.Drawing.Size(94, 18)
        Me.LblTicket.TabIndex = 0
        Me.LblTicket.Text = "Nº Ticket "
        Me.LblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = CType(False, Object)
        Me.TxtCodigo.AcceptsTab = CType(False, Object)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 8
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Número de Ticket")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(103, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 18)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = ""
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(103, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
End Namespace
