Namespace Movimientos.TPV
Partial Class FrmReservas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponent()
        Dim FieldRelation34 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation35 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell36 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation23 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation24 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation25 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation26 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation27 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation28 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation29 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation30 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation31 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation36 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell51 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell50 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell44 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DgvNumericCell47 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell29 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell30 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell49 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVTextBoxCell48 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReservas))
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox
        Me.TxtNombreCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelefonos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmbRegimenIVA = New FENLEREN.Windows.BaseControls.ComboBox
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Row00 = New System.Windows.Forms.TableLayoutPanel
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.LblTicket = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFecha = New Pribeza.WinForms.DatePicker
        Me.LblFechaEntrega = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFechaEntrega = New Pribeza.WinForms.DatePicker
        Me.TxtReferencia = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblReferencia = New FENLEREN.Windows.BaseControls.Label
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas
        Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtCierreCaja = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label
        Me.LblCierreCaja = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchAlmacen = New Pribeza.WinForms.SearchButton
        Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes
        Me.LblNombreAlmacen = New FENLEREN.Windows.BaseControls.Label
        Me.TabTickets = New FENLEREN.Windows.BaseControls.CustomTabControl
        Me.TbpDatosCliente = New System.Windows.Forms.TabPage
        Me.TbDatosCliente = New System.Windows.Forms.TableLayoutPanel
        Me.Row21 = New System.Windows.Forms.TableLayoutPanel
        Me.LblNombreCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label
        Me.Row22 = New System.Windows.Forms.TableLayoutPanel
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label
        Me.Row23 = New System.Windows.Forms.TableLayoutPanel
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label
        Me.LblRegimenIVA = New FENLEREN.Windows.BaseControls.Label
        Me.TbpObservaciones = New System.Windows.Forms.TabPage
        Me.Row30 = New System.Windows.Forms.TableLayoutPanel
        Me.LblObservacionesPantalla = New FENLEREN.Windows.BaseControls.Label
        Me.TxtObservacionesPantalla = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblObservacionesImpresora = New FENLEREN.Windows.BaseControls.Label
        Me.TxtObservacionesImpresora = New FENLEREN.Windows.BaseControls.TextBox
        Me.TbpCobros = New System.Windows.Forms.TabPage
        Me.LstPagos = New FENLEREN.Windows.BaseControls.ListView
        Me.ClFechaPago = New System.Windows.Forms.ColumnHeader
        Me.ClCajaPago = New System.Windows.Forms.ColumnHeader
        Me.ClVendedorPago = New System.Windows.Forms.ColumnHeader
        Me.ClTipoPago = New System.Windows.Forms.ColumnHeader
        Me.ClComentario = New System.Windows.Forms.ColumnHeader
        Me.ClCierrePago = New System.Windows.Forms.ColumnHeader
        Me.ClImportePago = New System.Windows.Forms.ColumnHeader
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes
        Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClUnidades = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn
        Me.ClDto = New Pribeza.WinForms.DGVNumericColumn
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn
        Me.ClIVA = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClTipoIVA = New Pribeza.WinForms.DGVNumericColumn
        Me.ClNeto = New Pribeza.WinForms.DGVNumericColumn
        Me.TLReservas = New FENLEREN.Data.Movimientos.Almacen.LReservas
        Me.TlpTotales = New System.Windows.Forms.TableLayoutPanel
        Me.Pncambio = New System.Windows.Forms.Panel
        Me.TxtAdelando = New Pribeza.WinForms.NumericTextBox
        Me.LblAdelanto = New Pribeza.WinForms.Label
        Me.PnTotal = New System.Windows.Forms.Panel
        Me.TxtTotal = New Pribeza.WinForms.NumericTextBox
        Me.LblTotal = New Pribeza.WinForms.Label
        Me.LblUds = New Pribeza.WinForms.Label
        Me.TReservas = New FENLEREN.Data.Movimientos.Almacen.Reservas
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsPreviewA4 = New System.Windows.Forms.ToolStripSplitButton
        Me.TsPrintNormal = New System.Windows.Forms.ToolStripSplitButton
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton
        Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TsOpenCashDrawer = New System.Windows.Forms.ToolStripButton
        Me.CmdCobrar = New System.Windows.Forms.ToolStripButton
        Me.CmdBorrarPago = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CmdGeneraTicket = New System.Windows.Forms.ToolStripButton
        Me.MainTab = New System.Windows.Forms.TabControl
        Me.TpbReserva = New System.Windows.Forms.TabPage
        Me.TVales = New FENLEREN.Data.Movimientos.Tesoreria.Vales
        Me.TUsoVales = New FENLEREN.Data.Movimientos.Tesoreria.ValesUso
        Me.TEntregas = New FENLEREN.Data.Movimientos.Tesoreria.Entregas
        Me.TPaises = New FENLEREN.Data.Maestros.Clientes.Paises
        Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row00.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.TabTickets.SuspendLayout()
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
        Me.Pncambio.SuspendLayout()
        Me.PnTotal.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.MainTab.SuspendLayout()
        Me.TpbReserva.SuspendLayout()
        Me.SuspendLayout()
        'CmbPoblacion
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = CType(Pribeza.WinForms.DbContentType.Text, Pribeza.WinForms.DbContentType)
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
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población del domicilio fiscal")
        'CmbProvincia
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = CType(Pribeza.WinForms.DbContentType.Text, Pribeza.WinForms.DbContentType)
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
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del domicilio fiscal")
        'TxtNombreCliente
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
        'TxtNombre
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
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila del cliente si se trata de persona física." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En caso con" & _
                "trario, será el Nombre fiscal de la empresa.")
        'TxtApellido1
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
        Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer apellido del cliente cuando se trate de una persona física")
        'TxtApellido2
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
        Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo apellido del cliente cuando se trate de una persona físia")
        'TxtNombreComercial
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
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente")
        'TxtTelefonos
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
        Me.MainToolTip.SetToolTip(Me.TxtTelefonos, "Teléfono de contacto del cliente")
        'TxtNif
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
        Me.MainToolTip.SetToolTip(Me.TxtNif, "NIF o DNI del cliente")
        'CmbRegimenIVA
        Me.CmbRegimenIVA.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIVA.ContentType = CType(Pribeza.WinForms.DbContentType.Number, Pribeza.WinForms.DbContentType)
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
        'TxtDomicilio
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
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Dirección fiscal del cliente")
        'TxtCodPostal
        Me.TxtCodPostal.AutoFill = True
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        FieldRelation34.FieldName = "Poblacion"
        FieldRelation34.RelatedControl = Me.CmbPoblacion
        FieldRelation35.FieldName = "Provincia"
        FieldRelation35.RelatedControl = Me.CmbProvincia
        Me.TxtCodPostal.DataBaseField = "ClCP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodPostal.MaxLength = 6
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedFields.Add(FieldRelation34)
        Me.TxtCodPostal.RelatedFields.Add(FieldRelation35)
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostal.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código postal")
        'CmbPais
        Me.CmbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = CType(Pribeza.WinForms.DbContentType.OjbectRelation, Pribeza.WinForms.DbContentType)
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
        'TxtNombreTarifa
        Me.TxtNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = ""
        Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(421, 21)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(205, 20)
        Me.TxtNombreTarifa.TabIndex = 9
        Me.TxtNombreTarifa.TabStop = False
        'TxtNombreVendedor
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
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(204, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
        'TxtNombreAlmacen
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
        Me.TxtNombreAlmacen.Size = New System.Drawing.Size(399, 20)
        Me.TxtNombreAlmacen.TabIndex = 4
        Me.TxtNombreAlmacen.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmacen, "Nombre del almacén seleccionado")
        'ClNombreVariante
        Me.ClNombreVariante.AutoSizeColumn = CType(Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClNombreVariante.ButtonImage = Nothing
        Me.ClNombreVariante.ColumnTitle = "Descripción"
        Me.ClNombreVariante.DataBaseField = Nothing
        Me.ClNombreVariante.DataTable = Nothing
        Me.ClNombreVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.Font = Nothing
        Me.ClNombreVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.FillWeight = CType(25, Byte)
        Me.ClNombreVariante.MinimumWidth = 120
        Me.ClNombreVariante.Name = "ClNombreVariante"
        Me.ClNombreVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreVariante.ReadOnly = True
        Me.ClNombreVariante.RelatedForm = Nothing
        Me.ClNombreVariante.ShowSummaryCell = True
        DGVTextBoxCell36.DataTable = Nothing
        DGVTextBoxCell36.DataValue = ""
        DGVTextBoxCell36.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell36.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DGVTextBoxCell36
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 193
        'MainLayout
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
        'Row00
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
        'Row01
        Me.Row01.ColumnCount = 4
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.LblTicket, 0, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblFechaEntrega, 2, 0)
        Me.Row01.Controls.Add(Me.TxtFechaEntrega, 2, 1)
        Me.Row01.Controls.Add(Me.TxtReferencia, 3, 1)
        Me.Row01.Controls.Add(Me.LblReferencia, 3, 0)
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
        'LblTicket
        Me.LblTicket.AutoSize = True
        Me.LblTicket.BackColor = System.Drawing.SystemColors.Control
        Me.LblTicket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTicket.Location = New System.Drawing.Point(3, 0)
        Me.LblTicket.Name = "LblTicket"
        Me.LblTicket.Size = New System.Drawing.Size(94, 18)
        Me.LblTicket.TabIndex = 0
        Me.LblTicket.Text = "Nº Reserva"
        Me.LblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtCodigo
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 8
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Número de Reserva")
        'LblFecha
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
        'TxtFecha
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = New System.Nullable(Of Date)
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(103, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha del Reserva")
        'LblFechaEntrega
        Me.LblFechaEntrega.AutoSize = True
        Me.LblFechaEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaEntrega.Location = New System.Drawing.Point(223, 0)
        Me.LblFechaEntrega.Name = "LblFechaEntrega"
        Me.LblFechaEntrega.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaEntrega.TabIndex = 4
        Me.LblFechaEntrega.Text = "Fecha de Entrega"
        Me.LblFechaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtFechaEntrega
        Me.TxtFechaEntrega.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaEntrega.DataBaseField = "FechaEntrega"
        Me.TxtFechaEntrega.DateValue = New System.Nullable(Of Date)
        Me.TxtFechaEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaEntrega.DropDownHeight = 1
        Me.TxtFechaEntrega.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaEntrega.IntegralHeight = False
        Me.TxtFechaEntrega.Location = New System.Drawing.Point(223, 21)
        Me.TxtFechaEntrega.Name = "TxtFechaEntrega"
        Me.TxtFechaEntrega.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaEntrega.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaEntrega, "Fecha en la que se prevé entregar los productos")
        'TxtReferencia
        Me.TxtReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.TxtReferencia.DataBaseField = "Referencia"
        Me.TxtReferencia.DataBaseValue = ""
        Me.TxtReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReferencia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtReferencia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReferencia.Location = New System.Drawing.Point(343, 21)
        Me.TxtReferencia.MaxLength = 100
        Me.TxtReferencia.Name = "TxtReferencia"
        Me.TxtReferencia.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReferencia.RelatedForm = Nothing
        Me.TxtReferencia.RelatedTable = Nothing
        Me.TxtReferencia.Size = New System.Drawing.Size(283, 20)
        Me.TxtReferencia.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtReferencia, "Texto de referencia que pueda ser relevante para el cliente o para agrupar la ope" & _
                "ración.")
        'LblReferencia
        Me.LblReferencia.AutoSize = True
        Me.LblReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.LblReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblReferencia.Location = New System.Drawing.Point(343, 0)
        Me.LblReferencia.Name = "LblReferencia"
        Me.LblReferencia.Size = New System.Drawing.Size(283, 18)
        Me.LblReferencia.TabIndex = 6
        Me.LblReferencia.Text = "Referencia"
        Me.LblReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Row02
        Me.Row02.ColumnCount = 3
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreCliente, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 53)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(629, 44)
        Me.Row02.TabIndex = 1
        'TxtCliente
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        FieldRelation16.FieldName = "NombreFiscal"
        FieldRelation16.RelatedControl = Me.TxtNombreCliente
        FieldRelation17.FieldName = "Nombre"
        FieldRelation17.RelatedControl = Me.TxtNombre
        FieldRelation18.FieldName = "Apellido1"
        FieldRelation18.RelatedControl = Me.TxtApellido1
        FieldRelation20.FieldName = "Apellido2"
        FieldRelation20.RelatedControl = Me.TxtApellido2
        FieldRelation21.FieldName = "NombreComercial"
        FieldRelation21.RelatedControl = Me.TxtNombreComercial
        FieldRelation22.FieldName = "Telfs"
        FieldRelation22.RelatedControl = Me.TxtTelefonos
        FieldRelation23.FieldName = "NIF"
        FieldRelation23.RelatedControl = Me.TxtNif
        FieldRelation24.FieldName = "TipoNIF"
        FieldRelation24.RelatedControl = Me.CmbTipoNif
        FieldRelation25.FieldName = "RegimenIVA"
        FieldRelation25.RelatedControl = Me.CmbRegimenIVA
        FieldRelation26.FieldName = "Domicilio"
        FieldRelation26.RelatedControl = Me.TxtDomicilio
        FieldRelation27.FieldName = "CP"
        FieldRelation27.RelatedControl = Me.TxtCodPostal
        FieldRelation28.FieldName = "Poblacion"
        FieldRelation28.RelatedControl = Me.CmbPoblacion
        FieldRelation29.FieldName = "Provincia"
        FieldRelation29.RelatedControl = Me.CmbProvincia
        FieldRelation30.FieldName = "Pais"
        FieldRelation30.RelatedControl = Me.CmbPais
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.IsRequired = True
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.RelatedFields.Add(FieldRelation16)
        Me.TxtCliente.RelatedFields.Add(FieldRelation17)
        Me.TxtCliente.RelatedFields.Add(FieldRelation18)
        Me.TxtCliente.RelatedFields.Add(FieldRelation20)
        Me.TxtCliente.RelatedFields.Add(FieldRelation21)
        Me.TxtCliente.RelatedFields.Add(FieldRelation22)
        Me.TxtCliente.RelatedFields.Add(FieldRelation23)
        Me.TxtCliente.RelatedFields.Add(FieldRelation24)
        Me.TxtCliente.RelatedFields.Add(FieldRelation25)
        Me.TxtCliente.RelatedFields.Add(FieldRelation26)
        Me.TxtCliente.RelatedFields.Add(FieldRelation27)
        Me.TxtCliente.RelatedFields.Add(FieldRelation28)
        Me.TxtCliente.RelatedFields.Add(FieldRelation29)
        Me.TxtCliente.RelatedFields.Add(FieldRelation30)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(94, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente para la reserva")
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        'LblCliente
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(94, 18)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CmdBuscaCliente
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(101, 21)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaCliente.TabIndex = 2
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código de Cliente para el Ticket")
        'LblNombreFiscal
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(499, 18)
        Me.LblNombreFiscal.TabIndex = 3
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Row03
        Me.Row03.ColumnCount = 6
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.Controls.Add(Me.LblNombreTarifa, 5, 0)
        Me.Row03.Controls.Add(Me.TxtNombreTarifa, 5, 1)
        Me.Row03.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row03.Controls.Add(Me.TxtTarifa, 3, 1)
        Me.Row03.Controls.Add(Me.CmdSearchTarifa, 4, 1)
        Me.Row03.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row03.Controls.Add(Me.LblTarifa, 3, 0)
        Me.Row03.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
        Me.Row03.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row03.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 103)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row03.Size = New System.Drawing.Size(629, 44)
        Me.Row03.TabIndex = 2
        'LblNombreTarifa
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(421, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(205, 18)
        Me.LblNombreTarifa.TabIndex = 8
        Me.LblNombreTarifa.Text = "Descripción"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtTarifa
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        FieldRelation31.FieldName = "Nombre"
        FieldRelation31.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(337, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTarifa.RelatedFields.Add(FieldRelation31)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(54, 20)
        Me.TxtTarifa.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Tarifa de venta que se aplica para calcular los precios (y descuentos) de las lin" & _
                "eas de la Reserva," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sin perjuicio de que estos precios pue" & _
                "dan ser editados posteriormente por el usuario.")
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        'CmdSearchTarifa
        Me.CmdSearchTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTarifa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(395, 21)
        Me.CmdSearchTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTarifa.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchTarifa.TabIndex = 7
        Me.CmdSearchTarifa.TextBox = Me.TxtTarifa
        Me.MainToolTip.SetToolTip(Me.CmdSearchTarifa, "Seleccione el Código del Vendedor para el Ticket")
        'LblNombre
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(127, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(204, 18)
        Me.LblNombre.TabIndex = 3
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblTarifa
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(337, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(54, 18)
        Me.LblTarifa.TabIndex = 5
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CmdBuscaVendedor
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(101, 21)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaVendedor.TabIndex = 2
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el Código del Vendedor para el Ticket")
        'TxtVendedor
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.DataBaseField = "Vendedor"
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.IsRequired = True
        Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.RelatedFields.Add(FieldRelation5)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(94, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor para la reserva")
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        'LblVendedor
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(3, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(94, 18)
        Me.LblVendedor.TabIndex = 0
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Row04
        Me.Row04.ColumnCount = 4
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.Controls.Add(Me.TxtCierreCaja, 3, 1)
        Me.Row04.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row04.Controls.Add(Me.LblCierreCaja, 3, 0)
        Me.Row04.Controls.Add(Me.CmdSearchAlmacen, 1, 1)
        Me.Row04.Controls.Add(Me.TxtAlmacen, 0, 1)
        Me.Row04.Controls.Add(Me.TxtNombreAlmacen, 2, 1)
        Me.Row04.Controls.Add(Me.LblNombreAlmacen, 2, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 153)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(629, 45)
        Me.Row04.TabIndex = 3
        'TxtCierreCaja
        Me.TxtCierreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCierreCaja.DataBaseField = "Ticket"
        Me.TxtCierreCaja.DataBaseValue = ""
        Me.TxtCierreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCierreCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCierreCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCierreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCierreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCierreCaja.Location = New System.Drawing.Point(532, 21)
        Me.TxtCierreCaja.MaxLength = 8
        Me.TxtCierreCaja.Name = "TxtCierreCaja"
        Me.TxtCierreCaja.ReadOnly = True
        Me.TxtCierreCaja.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCierreCaja.RelatedForm = Nothing
        Me.TxtCierreCaja.RelatedTable = Nothing
        Me.TxtCierreCaja.Size = New System.Drawing.Size(94, 20)
        Me.TxtCierreCaja.TabIndex = 6
        Me.TxtCierreCaja.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCierreCaja, "Código del ticket en el que se entrega la reserva." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Una vez rellenado este camp" & _
                "o, la reserva no será editable.")
        'LblAlmacen
        Me.LblAlmacen.AutoSize = True
        Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacen.Location = New System.Drawing.Point(3, 0)
        Me.LblAlmacen.Name = "LblAlmacen"
        Me.LblAlmacen.Size = New System.Drawing.Size(94, 18)
        Me.LblAlmacen.TabIndex = 0
        Me.LblAlmacen.Text = "Almacén"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblCierreCaja
        Me.LblCierreCaja.AutoSize = True
        Me.LblCierreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblCierreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCierreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCierreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCierreCaja.Location = New System.Drawing.Point(532, 0)
        Me.LblCierreCaja.Name = "LblCierreCaja"
        Me.LblCierreCaja.Size = New System.Drawing.Size(94, 18)
        Me.LblCierreCaja.TabIndex = 5
        Me.LblCierreCaja.Text = "Nº Ticket"
        Me.LblCierreCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CmdSearchAlmacen
        Me.CmdSearchAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAlmacen.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchAlmacen.Location = New System.Drawing.Point(101, 21)
        Me.CmdSearchAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchAlmacen.Name = "CmdSearchAlmacen"
        Me.CmdSearchAlmacen.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchAlmacen.TabIndex = 2
        Me.CmdSearchAlmacen.TextBox = Me.TxtAlmacen
        'TxtAlmacen
        Me.TxtAlmacen.AutoFill = True
        Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        FieldRelation36.FieldName = "Nombre"
        FieldRelation36.RelatedControl = Me.TxtNombreAlmacen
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
        Me.TxtAlmacen.RelatedFields.Add(FieldRelation36)
        Me.TxtAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacen.Size = New System.Drawing.Size(94, 20)
        Me.TxtAlmacen.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Almacén en el que se reserva la mercancía.")
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        'LblNombreAlmacen
        Me.LblNombreAlmacen.AutoSize = True
        Me.LblNombreAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmacen.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreAlmacen.Name = "LblNombreAlmacen"
        Me.LblNombreAlmacen.Size = New System.Drawing.Size(399, 18)
        Me.LblNombreAlmacen.TabIndex = 3
        Me.LblNombreAlmacen.Text = "Descripción"
        Me.LblNombreAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TabTickets
        Me.TabTickets.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.TabTickets.Controls.Add(Me.TbpDatosCliente)
        Me.TabTickets.Controls.Add(Me.TbpObservaciones)
        Me.TabTickets.Controls.Add(Me.TbpCobros)
        Me.TabTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabTickets.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabTickets.ItemSize = New System.Drawing.Size(40, 65)
        Me.TabTickets.Location = New System.Drawing.Point(635, 0)
        Me.TabTickets.Margin = New System.Windows.Forms.Padding(0)
        Me.TabTickets.Multiline = True
        Me.TabTickets.Name = "TabTickets"
        Me.TabTickets.Padding = New System.Drawing.Point(0, 0)
        Me.TabTickets.SelectedIndex = 0
        Me.TabTickets.Size = New System.Drawing.Size(635, 207)
        Me.TabTickets.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabTickets.TabIndex = 1
        Me.TabTickets.TabStop = False
        'TbpDatosCliente
        Me.TbpDatosCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosCliente.Controls.Add(Me.TbDatosCliente)
        Me.TbpDatosCliente.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosCliente.Name = "TbpDatosCliente"
        Me.TbpDatosCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDatosCliente.Size = New System.Drawing.Size(562, 199)
        Me.TbpDatosCliente.TabIndex = 0
        Me.TbpDatosCliente.Text = "Datos Cliente"
        'TbDatosCliente
        Me.TbDatosCliente.ColumnCount = 1
        Me.TbDatosCliente.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TbDatosCliente.Controls.Add(Me.Row21, 0, 0)
        Me.TbDatosCliente.Controls.Add(Me.Row22, 0, 1)
        Me.TbDatosCliente.Controls.Add(Me.Row23, 0, 3)
        Me.TbDatosCliente.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TbDatosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbDatosCliente.Location = New System.Drawing.Point(3, 3)
        Me.TbDatosCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.TbDatosCliente.Name = "TbDatosCliente"
        Me.TbDatosCliente.RowCount = 4
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TbDatosCliente.Size = New System.Drawing.Size(556, 193)
        Me.TbDatosCliente.TabIndex = 0
        'Row21
        Me.Row21.ColumnCount = 3
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.17648!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.Controls.Add(Me.LblNombreCliente, 0, 0)
        Me.Row21.Controls.Add(Me.TxtNombre, 0, 1)
        Me.Row21.Controls.Add(Me.LblApellido1, 1, 0)
        Me.Row21.Controls.Add(Me.TxtApellido1, 1, 1)
        Me.Row21.Controls.Add(Me.LblApellido2, 2, 0)
        Me.Row21.Controls.Add(Me.TxtApellido2, 2, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(0, 0)
        Me.Row21.Margin = New System.Windows.Forms.Padding(0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.Size = New System.Drawing.Size(556, 49)
        Me.Row21.TabIndex = 0
        'LblNombreCliente
        Me.LblNombreCliente.AutoSize = True
        Me.LblNombreCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblNombreCliente.Name = "LblNombreCliente"
        Me.LblNombreCliente.Size = New System.Drawing.Size(222, 18)
        Me.LblNombreCliente.TabIndex = 0
        Me.LblNombreCliente.Text = "Nombre"
        Me.LblNombreCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblApellido1
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(231, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(157, 18)
        Me.LblApellido1.TabIndex = 2
        Me.LblApellido1.Text = "Apellido 1"
        Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblApellido2
        Me.LblApellido2.AutoSize = True
        Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido2.Location = New System.Drawing.Point(394, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(159, 18)
        Me.LblApellido2.TabIndex = 4
        Me.LblApellido2.Text = "Apellido 2"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Row22
        Me.Row22.ColumnCount = 4
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row22.Controls.Add(Me.LblTipoNif, 3, 0)
        Me.Row22.Controls.Add(Me.CmbTipoNif, 3, 1)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Controls.Add(Me.LblNif, 2, 0)
        Me.Row22.Controls.Add(Me.TxtNif, 2, 1)
        Me.Row22.Controls.Add(Me.LblTelefonos, 1, 0)
        Me.Row22.Controls.Add(Me.TxtTelefonos, 1, 1)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(0, 49)
        Me.Row22.Margin = New System.Windows.Forms.Padding(0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row22.Size = New System.Drawing.Size(556, 50)
        Me.Row22.TabIndex = 1
        'LblNombreComercial
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(3, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(183, 18)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblNif
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(318, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(114, 18)
        Me.LblNif.TabIndex = 4
        Me.LblNif.Text = "NIF / DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblTelefonos
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(192, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(120, 18)
        Me.LblTelefonos.TabIndex = 2
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Row23
        Me.Row23.ColumnCount = 5
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.Controls.Add(Me.LblCodPostal, 0, 0)
        Me.Row23.Controls.Add(Me.TxtCodPostal, 0, 1)
        Me.Row23.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row23.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row23.Controls.Add(Me.LblPais, 4, 0)
        Me.Row23.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(0, 149)
        Me.Row23.Margin = New System.Windows.Forms.Padding(0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(556, 44)
        Me.Row23.TabIndex = 3
        'LblCodPostal
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(74, 18)
        Me.LblCodPostal.TabIndex = 0
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CmdSearchPobla
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Me.TxtCodPostal
        'LblPoblacion
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(107, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(144, 18)
        Me.LblPoblacion.TabIndex = 3
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblProvincia
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(257, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(144, 18)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblPais
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(407, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(146, 18)
        Me.LblPais.TabIndex = 7
        Me.LblPais.Text = "País"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmbRegimenIVA, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDomicilio, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDomicilio, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRegimenIVA, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 99)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(556, 50)
        Me.TableLayoutPanel1.TabIndex = 2
        'LblDomicilio
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(281, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(272, 18)
        Me.LblDomicilio.TabIndex = 2
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LblRegimenIVA
        Me.LblRegimenIVA.AutoSize = True
        Me.LblRegimenIVA.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIVA.Location = New System.Drawing.Point(3, 0)
        Me.LblRegimenIVA.Name = "LblRegimenIVA"
        Me.LblRegimenIVA.Size = New System.Drawing.Size(272, 18)
        Me.LblRegimenIVA.TabIndex = 0
        Me.LblRegimenIVA.Text = "Régimen IVA"
        Me.LblRegimenIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TbpObservaciones
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.Row30)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 4)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpObservaciones.Size = New System.Drawing.Size(562, 199)
        Me.TbpObservaciones.TabIndex = 2
        Me.TbpObservaciones.Text = "Observa-ciones"
        'Row30
        Me.Row30.ColumnCount = 2
        Me.Row30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Row30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row30.Controls.Add(Me.LblObservacionesPantalla, 0, 0)
        Me.Row30.Controls.Add(Me.TxtObservacionesPantalla, 1, 0)
        Me.Row30.Controls.Add(Me.LblObservacionesImpresora, 0, 1)
        Me.Row30.Controls.Add(Me.TxtObservacionesImpresora, 1, 1)
        Me.Row30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row30.Location = New System.Drawing.Point(3, 3)
        Me.Row30.Margin = New System.Windows.Forms.Padding(0)
        Me.Row30.Name = "Row30"
        Me.Row30.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row30.RowCount = 2
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.Size = New System.Drawing.Size(556, 193)
        Me.Row30.TabIndex = 1
        'LblObservacionesPantalla
        Me.LblObservacionesPantalla.AutoSize = True
        Me.LblObservacionesPantalla.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesPantalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesPantalla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesPantalla.Location = New System.Drawing.Point(6, 0)
        Me.LblObservacionesPantalla.Name = "LblObservacionesPantalla"
        Me.LblObservacionesPantalla.Size = New System.Drawing.Size(45, 96)
        Me.LblObservacionesPantalla.TabIndex = 0
        Me.LblObservacionesPantalla.Text = "Solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pantalla"
        Me.LblObservacionesPantalla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtObservacionesPantalla
        Me.TxtObservacionesPantalla.BackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.DataBaseField = "ObsPantalla"
        Me.TxtObservacionesPantalla.DataBaseValue = ""
        Me.TxtObservacionesPantalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservacionesPantalla.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservacionesPantalla.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservacionesPantalla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservacionesPantalla.Location = New System.Drawing.Point(57, 3)
        Me.TxtObservacionesPantalla.MaxLength = 2000
        Me.TxtObservacionesPantalla.Multiline = True
        Me.TxtObservacionesPantalla.Name = "TxtObservacionesPantalla"
        Me.TxtObservacionesPantalla.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.RelatedForm = Nothing
        Me.TxtObservacionesPantalla.RelatedTable = Nothing
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(493, 90)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones se imprimirán" & _
                " en el Albarán.")
        'LblObservacionesImpresora
        Me.LblObservacionesImpresora.AutoSize = True
        Me.LblObservacionesImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesImpresora.Location = New System.Drawing.Point(6, 96)
        Me.LblObservacionesImpresora.Name = "LblObservacionesImpresora"
        Me.LblObservacionesImpresora.Size = New System.Drawing.Size(45, 97)
        Me.LblObservacionesImpresora.TabIndex = 2
        Me.LblObservacionesImpresora.Text = "Para" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imprimir"
        Me.LblObservacionesImpresora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtObservacionesImpresora
        Me.TxtObservacionesImpresora.BackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.DataBaseField = "ObsImprimir"
        Me.TxtObservacionesImpresora.DataBaseValue = ""
        Me.TxtObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservacionesImpresora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservacionesImpresora.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservacionesImpresora.Location = New System.Drawing.Point(57, 99)
        Me.TxtObservacionesImpresora.MaxLength = 2000
        Me.TxtObservacionesImpresora.Multiline = True
        Me.TxtObservacionesImpresora.Name = "TxtObservacionesImpresora"
        Me.TxtObservacionesImpresora.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.RelatedForm = Nothing
        Me.TxtObservacionesImpresora.RelatedTable = Nothing
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(493, 91)
        Me.TxtObservacionesImpresora.TabIndex = 3
        'TbpCobros
        Me.TbpCobros.BackColor = System.Drawing.SystemColors.Control
        Me.TbpCobros.Controls.Add(Me.LstPagos)
        Me.TbpCobros.Location = New System.Drawing.Point(4, 4)
        Me.TbpCobros.Name = "TbpCobros"
        Me.TbpCobros.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpCobros.Size = New System.Drawing.Size(562, 199)
        Me.TbpCobros.TabIndex = 1
        Me.TbpCobros.Text = "Cobros Realizados"
        'LstPagos
        Me.LstPagos.AllowRemove = False
        Me.LstPagos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaPago, Me.ClCajaPago, Me.ClVendedorPago, Me.ClTipoPago, Me.ClComentario, Me.ClCierrePago, Me.ClImportePago})
        Me.LstPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPagos.FullRowSelect = True
        Me.LstPagos.HideSelection = False
        Me.LstPagos.Location = New System.Drawing.Point(3, 3)
        Me.LstPagos.MultiSelect = False
        Me.LstPagos.Name = "LstPagos"
        Me.LstPagos.Size = New System.Drawing.Size(556, 193)
        Me.LstPagos.TabIndex = 1
        Me.LstPagos.UseCompatibleStateImageBehavior = False
        Me.LstPagos.View = System.Windows.Forms.View.Details
        'ClFechaPago
        Me.LstPagos.SetHeaderToolTip(Me.ClFechaPago, "Fecha en la que se realizaó el cobro")
        Me.LstPagos.SetSortDataType(Me.ClFechaPago, "String")
        Me.ClFechaPago.Text = "Fecha"
        'ClCajaPago
        Me.LstPagos.SetHeaderToolTip(Me.ClCajaPago, "Número de caja donde se insertó el cobro")
        Me.LstPagos.SetSortDataType(Me.ClCajaPago, "String")
        Me.ClCajaPago.Text = "Caja"
        'ClVendedorPago
        Me.LstPagos.SetHeaderToolTip(Me.ClVendedorPago, "Vendedor que realizó el cobro")
        Me.LstPagos.SetSortDataType(Me.ClVendedorPago, "String")
        Me.ClVendedorPago.Text = "Vendedor"
        'ClTipoPago
        Me.LstPagos.SetHeaderToolTip(Me.ClTipoPago, "Indica el medio de cobro")
        Me.LstPagos.SetSortDataType(Me.ClTipoPago, "String")
        Me.ClTipoPago.Text = "Forma de Cobro"
        Me.ClTipoPago.Width = 105
        'ClComentario
        Me.LstPagos.SetHeaderToolTip(Me.ClComentario, "Comentario opcional asignado al cobro")
        Me.LstPagos.SetSortDataType(Me.ClComentario, "String")
        Me.ClComentario.Text = "Comentario"
        'ClCierrePago
        Me.LstPagos.SetHeaderToolTip(Me.ClCierrePago, "Número de cierre de caja en la que se incluyó el cobro.")
        Me.LstPagos.SetSortDataType(Me.ClCierrePago, "String")
        Me.ClCierrePago.Text = "Cierre de Caja"
        Me.ClCierrePago.Width = 99
        'ClImportePago
        Me.LstPagos.SetHeaderToolTip(Me.ClImportePago, "Importe cobrado")
        Me.LstPagos.SetSortDataType(Me.ClImportePago, "String")
        Me.ClImportePago.Text = "Importe"
        Me.ClImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DgvArticulos
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Continue
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClDescripcion)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClUnidades)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClTipoIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLReservas
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Continue
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(3, 210)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1264, 247)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículos del Ticket")
        'ClArticulo
        Me.ClArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClArticulo.ColumnTitle = "Artículo"
        Me.ClArticulo.DataBaseField = "Articulo"
        Me.ClArticulo.DataTable = Me.TArticulos
        Me.ClArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.FillWeight = CType(100, Byte)
        Me.ClArticulo.IsRequired = True
        Me.ClArticulo.MaxLenght = 150
        Me.ClArticulo.MinimumWidth = 80
        Me.ClArticulo.Name = "ClArticulo"
        Me.ClArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DGVTextBoxCell51.DataTable = Nothing
        DGVTextBoxCell51.DataValue = ""
        DGVTextBoxCell51.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell51.ShowButton = False
        Me.ClArticulo.SummaryCell = DGVTextBoxCell51
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de Artículo"
        Me.ClArticulo.Width = 120
        'TArticulos
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.SearchKey = "Ventas"
        Me.TArticulos.TableName = "Articulos"
        'ClDescripcion
        Me.ClDescripcion.AutoSizeColumn = CType(Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = "Descripcion"
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(50, Byte)
        Me.ClDescripcion.MaxLenght = 2000
        Me.ClDescripcion.MinimumWidth = 170
        Me.ClDescripcion.Name = "ClDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.ReadOnly = True
        Me.ClDescripcion.RelatedForm = Nothing
        Me.ClDescripcion.ShowSummaryCell = True
        DGVTextBoxCell10.DataTable = Nothing
        DGVTextBoxCell10.DataValue = ""
        DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell10.ShowButton = False
        Me.ClDescripcion.SummaryCell = DGVTextBoxCell10
        Me.ClDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción del Artículo"
        Me.ClDescripcion.Width = 386
        'ClVariante
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 4
        Me.ClVariante.MinimumWidth = 50
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation3.FieldName = "Nombre"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DGVTextBoxCell44.DataTable = Nothing
        DGVTextBoxCell44.DataValue = ""
        DGVTextBoxCell44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell44.ShowButton = False
        Me.ClVariante.SummaryCell = DGVTextBoxCell44
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante"
        Me.ClVariante.Width = 70
        'TVariantes
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        'ClAlmacen
        Me.ClAlmacen.ButtonImage = Nothing
        Me.ClAlmacen.ColumnTitle = "Almacen"
        Me.ClAlmacen.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClAlmacen.DataBaseField = "Almacen"
        Me.ClAlmacen.DataTable = Nothing
        Me.ClAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.FillWeight = CType(100, Byte)
        Me.ClAlmacen.Name = "ClAlmacen"
        Me.ClAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClAlmacen.RelatedForm = Nothing
        DGVTextBoxCell50.DataTable = Nothing
        DGVTextBoxCell50.DataValue = ""
        DGVTextBoxCell50.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell50.ShowButton = False
        Me.ClAlmacen.SummaryCell = DGVTextBoxCell50
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = "Almacén del Artículo"
        Me.ClAlmacen.Visible = False
        'ClUndMedida
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
        Me.ClUndMedida.ContentType = CType(Pribeza.WinForms.DbContentType.OjbectRelation, Pribeza.WinForms.DbContentType)
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        Me.ClUndMedida.SummaryCell = DGVComboBoxCell2
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
        Me.ClUndMedida.Width = 150
        'ClUnidades
        Me.ClUnidades.ButtonImage = Nothing
        Me.ClUnidades.ColumnTitle = "Unidades"
        Me.ClUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUnidades.DataBaseField = "Unidades"
        Me.ClUnidades.Decimals = CType(0, Byte)
        Me.ClUnidades.DefaultCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUnidades.DefaultCellStyle.Font = Nothing
        Me.ClUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUnidades.FillWeight = CType(100, Byte)
        Me.ClUnidades.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClUnidades.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUnidades.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClUnidades.Name = "ClUnidades"
        Me.ClUnidades.ShowSummaryCell = True
        DgvNumericCell47.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell47.Decimals = CType(0, Byte)
        DgvNumericCell47.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell47.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell47.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell47.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell47.ShowButton = False
        Me.ClUnidades.SummaryCell = DgvNumericCell47
        Me.ClUnidades.SummaryCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUnidades.SummaryCellStyle.Font = Nothing
        Me.ClUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUnidades.ToolTipText = "Unidades del Artículo"
        'ClPrecio
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "P.V.P."
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(2, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        DgvNumericCell49.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell49.Decimals = CType(0, Byte)
        DgvNumericCell49.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell49.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell49.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell49.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell49.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell49
        Me.ClPrecio.SummaryCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio del Artículo"
        'ClDto
        Me.ClDto.ButtonImage = Nothing
        Me.ClDto.ColumnTitle = "%Dto 1"
        Me.ClDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto.DataBaseField = "Dto"
        Me.ClDto.Decimals = CType(2, Byte)
        Me.ClDto.DefaultCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto.DefaultCellStyle.Font = Nothing
        Me.ClDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto.FillWeight = CType(100, Byte)
        Me.ClDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto.Name = "ClDto"
        Me.ClDto.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell29.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.Decimals = CType(0, Byte)
        DgvNumericCell29.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell29.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.ShowButton = False
        Me.ClDto.SummaryCell = DgvNumericCell29
        Me.ClDto.SummaryCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto.SummaryCellStyle.Font = Nothing
        Me.ClDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto.ToolTipText = "Descuento de Artículo"
        Me.ClDto.Width = 50
        'ClImporte
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ReadOnly = True
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell30.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell30.Decimals = CType(2, Byte)
        DgvNumericCell30.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell30.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell30.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell30.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell30.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell30
        Me.ClImporte.SummaryCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe del Artículo"
        Me.ClImporte.Width = 93
        'ClIVA
        Me.ClIVA.ButtonImage = Nothing
        Me.ClIVA.ColumnTitle = "DgvTextBoxColumn3"
        Me.ClIVA.DataBaseField = "IVA"
        Me.ClIVA.DataTable = Nothing
        Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.Font = Nothing
        Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.FillWeight = CType(100, Byte)
        Me.ClIVA.Name = "ClIVA"
        Me.ClIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIVA.RelatedForm = Nothing
        DGVTextBoxCell48.DataTable = Nothing
        DGVTextBoxCell48.DataValue = ""
        DGVTextBoxCell48.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell48.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell48
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "IVA del Artículo"
        Me.ClIVA.Visible = False
        'ClTipoIVA
        Me.ClTipoIVA.ButtonImage = Nothing
        Me.ClTipoIVA.ColumnTitle = "DgvNumericColumn1"
        Me.ClTipoIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClTipoIVA.DataBaseField = "TipoIVA"
        Me.ClTipoIVA.Decimals = CType(2, Byte)
        Me.ClTipoIVA.DefaultCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClTipoIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.DefaultCellStyle.Font = Nothing
        Me.ClTipoIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.FillWeight = CType(100, Byte)
        Me.ClTipoIVA.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoIVA.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClTipoIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoIVA.Name = "ClTipoIVA"
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        Me.ClTipoIVA.SummaryCell = DgvNumericCell6
        Me.ClTipoIVA.SummaryCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClTipoIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.SummaryCellStyle.Font = Nothing
        Me.ClTipoIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.ToolTipText = "Tipo de IVA"
        Me.ClTipoIVA.Visible = False
        'ClNeto
        Me.ClNeto.ButtonImage = Nothing
        Me.ClNeto.ColumnTitle = "Importe Neto"
        Me.ClNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClNeto.DataBaseField = "Neto"
        Me.ClNeto.Decimals = CType(2, Byte)
        Me.ClNeto.DefaultCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.Font = Nothing
        Me.ClNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.FillWeight = CType(100, Byte)
        Me.ClNeto.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNeto.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNeto.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClNeto.Name = "ClNeto"
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell7
        Me.ClNeto.SummaryCellStyle.Align = CType(Pribeza.WinForms.DGVContentAlignment.MiddleRight, Pribeza.WinForms.DGVContentAlignment)
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Importe Neto de la venta"
        Me.ClNeto.Visible = False
        'TLReservas
        Me.TLReservas.MaxIdLenght = CType(10, Byte)
        Me.TLReservas.QuickMaxRegisters = CType(30, Short)
        Me.TLReservas.TableName = "LineasReservas"
        'TlpTotales
        Me.TlpTotales.ColumnCount = 6
        Me.MainLayout.SetColumnSpan(Me.TlpTotales, 2)
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.Controls.Add(Me.Pncambio, 4, 0)
        Me.TlpTotales.Controls.Add(Me.PnTotal, 5, 0)
        Me.TlpTotales.Controls.Add(Me.LblUds, 0, 0)
        Me.TlpTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTotales.Location = New System.Drawing.Point(3, 463)
        Me.TlpTotales.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.TlpTotales.Name = "TlpTotales"
        Me.TlpTotales.RowCount = 1
        Me.TlpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotales.Size = New System.Drawing.Size(1264, 97)
        Me.TlpTotales.TabIndex = 3
        'Pncambio
        Me.Pncambio.BackColor = System.Drawing.Color.Peru
        Me.Pncambio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pncambio.Controls.Add(Me.TxtAdelando)
        Me.Pncambio.Controls.Add(Me.LblAdelanto)
        Me.Pncambio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pncambio.Location = New System.Drawing.Point(824, 0)
        Me.Pncambio.Margin = New System.Windows.Forms.Padding(0)
        Me.Pncambio.Name = "Pncambio"
        Me.Pncambio.Size = New System.Drawing.Size(220, 97)
        Me.Pncambio.TabIndex = 2
        'TxtAdelando
        Me.TxtAdelando.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdelando.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAdelando.DataBaseField = "Pagado"
        Me.TxtAdelando.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtAdelando.Decimals = CType(2, Byte)
        Me.TxtAdelando.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAdelando.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.TxtAdelando.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAdelando.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtAdelando.Location = New System.Drawing.Point(3, 49)
        Me.TxtAdelando.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtAdelando.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtAdelando.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtAdelando.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtAdelando.Name = "TxtAdelando"
        Me.TxtAdelando.ReadOnly = True
        Me.TxtAdelando.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtAdelando.Size = New System.Drawing.Size(206, 28)
        Me.TxtAdelando.TabIndex = 3
        Me.TxtAdelando.TabStop = False
        Me.TxtAdelando.Text = "0,00"
        Me.TxtAdelando.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAdelando.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        'LblAdelanto
        Me.LblAdelanto.AutoSize = True
        Me.LblAdelanto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAdelanto.Location = New System.Drawing.Point(3, 7)
        Me.LblAdelanto.Name = "LblAdelanto"
        Me.LblAdelanto.Size = New System.Drawing.Size(176, 24)
        Me.LblAdelanto.TabIndex = 1
        Me.LblAdelanto.Text = "Importe adelantado:"
        'PnTotal
        Me.PnTotal.BackColor = System.Drawing.Color.LightGreen
        Me.PnTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnTotal.Controls.Add(Me.TxtTotal)
        Me.PnTotal.Controls.Add(Me.LblTotal)
        Me.PnTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnTotal.Location = New System.Drawing.Point(1044, 0)
        Me.PnTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.PnTotal.Name = "PnTotal"
        Me.PnTotal.Size = New System.Drawing.Size(220, 97)
        Me.PnTotal.TabIndex = 3
        'TxtTotal
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTotal.DataBaseField = "Total"
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtTotal.Location = New System.Drawing.Point(9, 49)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.Color.LightGreen
        Me.TxtTotal.Size = New System.Drawing.Size(197, 28)
        Me.TxtTotal.TabIndex = 1
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        'LblTotal
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(4, 3)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(98, 29)
        Me.LblTotal.TabIndex = 0
        Me.LblTotal.Text = "TOTAL:"
        'LblUds
        Me.LblUds.AutoSize = True
        Me.LblUds.BackColor = System.Drawing.SystemColors.Control
        Me.LblUds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUds.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUds.ForeColor = System.Drawing.Color.DarkRed
        Me.LblUds.Location = New System.Drawing.Point(3, 3)
        Me.LblUds.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblUds.Name = "LblUds"
        Me.LblUds.Size = New System.Drawing.Size(158, 94)
        Me.LblUds.TabIndex = 5
        Me.LblUds.Text = "x1"
        Me.MainToolTip.SetToolTip(Me.LblUds, "A la siguiente linea introducida, se le aplicará la candidad aquí especificada au" & _
                "tomáticamente.")
        Me.LblUds.Visible = False
        'TReservas
        Me.TReservas.ClTelefonos = ""
        Me.TReservas.EnsureUpdate = True
        Me.TReservas.MaxIdLenght = CType(8, Byte)
        Me.TReservas.QuickMaxRegisters = CType(30, Short)
        Me.TReservas.TableName = "Reservas"
        'SecondaryStrip
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsPreviewA4, Me.TsPrintNormal, Me.CmdExportPDF, Me.CmdSendMail, Me.ToolStripSeparator2, Me.TsOpenCashDrawer, Me.CmdCobrar, Me.CmdBorrarPago, Me.ToolStripSeparator3, Me.CmdGeneraTicket})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1284, 39)
        Me.SecondaryStrip.TabIndex = 5
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        'TsPreviewA4
        Me.TsPreviewA4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreviewA4.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.TsPreviewA4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreviewA4.Name = "TsPreviewA4"
        Me.TsPreviewA4.Size = New System.Drawing.Size(48, 36)
        Me.TsPreviewA4.Text = "Previsualizar Factura"
        Me.TsPreviewA4.ToolTipText = "Previsualizar Factura Simplificada (F7)"
        'TsPrintNormal
        Me.TsPrintNormal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintNormal.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintReceipt
        Me.TsPrintNormal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintNormal.Name = "TsPrintNormal"
        Me.TsPrintNormal.Size = New System.Drawing.Size(48, 36)
        Me.TsPrintNormal.Text = "Imprimir Ticket"
        Me.TsPrintNormal.ToolTipText = "Imprimir Ticket (F8)"
        'CmdExportPDF
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(48, 36)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        'CmdSendMail
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(48, 36)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        'TsOpenCashDrawer
        Me.TsOpenCashDrawer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsOpenCashDrawer.Image = Global.FENLEREN.Windows.My.Resources.Resources.Cajon
        Me.TsOpenCashDrawer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsOpenCashDrawer.Name = "TsOpenCashDrawer"
        Me.TsOpenCashDrawer.Size = New System.Drawing.Size(36, 36)
        Me.TsOpenCashDrawer.Text = "Abrir Cajón"
        Me.TsOpenCashDrawer.ToolTipText = "Abrir Cajón portamonedas (F6)"
        'CmdCobrar
        Me.CmdCobrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdCobrar.Image = Global.FENLEREN.Windows.My.Resources.Resources.NuevoPago
        Me.CmdCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCobrar.Name = "CmdCobrar"
        Me.CmdCobrar.Size = New System.Drawing.Size(36, 36)
        Me.CmdCobrar.Text = "Cobrar adelanto"
        Me.CmdCobrar.ToolTipText = "Cobrar importe por adelantado"
        'CmdBorrarPago
        Me.CmdBorrarPago.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdBorrarPago.Enabled = False
        Me.CmdBorrarPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.DeletePago
        Me.CmdBorrarPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdBorrarPago.Name = "CmdBorrarPago"
        Me.CmdBorrarPago.Size = New System.Drawing.Size(36, 36)
        Me.CmdBorrarPago.Text = "Cobrar Albarán"
        Me.CmdBorrarPago.ToolTipText = "Eliminar el cobro seleccionado en la lista"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        'CmdGeneraTicket
        Me.CmdGeneraTicket.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdGeneraTicket.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tareas
        Me.CmdGeneraTicket.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdGeneraTicket.Name = "CmdGeneraTicket"
        Me.CmdGeneraTicket.Size = New System.Drawing.Size(36, 36)
        Me.CmdGeneraTicket.Text = "Generar Ticket"
        Me.CmdGeneraTicket.ToolTipText = "Generar Ticket a partir de la reserva actual." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si el ticket ya ha sido generado" & _
                ", lo muestra."
        'MainTab
        Me.MainTab.Controls.Add(Me.TpbReserva)
        Me.MainTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTab.Location = New System.Drawing.Point(0, 31)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.SelectedIndex = 0
        Me.MainTab.Size = New System.Drawing.Size(1284, 597)
        Me.MainTab.TabIndex = 1
        'TpbReserva
        Me.TpbReserva.AutoScroll = True
        Me.TpbReserva.AutoScrollMinSize = New System.Drawing.Size(900, 500)
        Me.TpbReserva.BackColor = System.Drawing.SystemColors.Control
        Me.TpbReserva.Controls.Add(Me.MainLayout)
        Me.TpbReserva.Location = New System.Drawing.Point(4, 22)
        Me.TpbReserva.Name = "TpbReserva"
        Me.TpbReserva.Padding = New System.Windows.Forms.Padding(3)
        Me.TpbReserva.Size = New System.Drawing.Size(1276, 571)
        Me.TpbReserva.TabIndex = 0
        Me.TpbReserva.Text = "Reserva de Venta"
        'TVales
        Me.TVales.MaxIdLenght = CType(10, Byte)
        Me.TVales.QuickMaxRegisters = CType(30, Short)
        Me.TVales.TableName = "ValesAbono"
        'TUsoVales
        Me.TUsoVales.MaxIdLenght = CType(10, Byte)
        Me.TUsoVales.QuickMaxRegisters = CType(30, Short)
        Me.TUsoVales.TableName = "ValesUso"
        'TEntregas
        Me.TEntregas.MaxIdLenght = CType(10, Byte)
        Me.TEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TEntregas.TableName = "Entregas"
        'TPaises
        Me.TPaises.MaxIdLenght = CType(2, Byte)
        Me.TPaises.QuickMaxRegisters = CType(30, Short)
        Me.TPaises.TableName = "Paises"
        'LblTipoNif
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(438, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(115, 18)
        Me.LblTipoNif.TabIndex = 6
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CmbTipoNif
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
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio de r" & _
                    "esidencia", "Certificado de residencia", "Otro documento probatorio", "No censado"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(438, 21)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(115, 21)
        Me.CmbTipoNif.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        'FrmReservas
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 628)
        Me.Controls.Add(Me.MainTab)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TReservas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmReservas"
        Me.Text = "Reservas de Cliente"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTab, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row00.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TabTickets.ResumeLayout(False)
        Me.TbpDatosCliente.ResumeLayout(False)
        Me.TbDatosCliente.ResumeLayout(False)
        Me.Row21.ResumeLayout(False)
        Me.Row21.PerformLayout()
        Me.Row22.ResumeLayout(False)
        Me.Row22.PerformLayout()
        Me.Row23.ResumeLayout(False)
        Me.Row23.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.Row30.ResumeLayout(False)
        Me.Row30.PerformLayout()
        Me.TbpCobros.ResumeLayout(False)
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTotales.ResumeLayout(False)
        Me.TlpTotales.PerformLayout()
        Me.Pncambio.ResumeLayout(False)
        Me.Pncambio.PerformLayout()
        Me.PnTotal.ResumeLayout(False)
        Me.PnTotal.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.MainTab.ResumeLayout(False)
        Me.TpbReserva.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
