Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls

Namespace Movimientos.Contabilidad
Partial Class FrmFacturasRecibidas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasRecibidas))
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelefonos = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.ClNombreIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CmbPeriodo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.ClNombreCuenta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombreCcoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpFactura = New System.Windows.Forms.TabPage()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFechaFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFechaValor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaFactura = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaValor = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblComentario = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtComentario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNumDocumento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNumDocumento = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaContable = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaContable = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblObservaciones = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTipoTercero = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoTercero = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRegimenIVA = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoFactura = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblContabilizar = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbContabilizar = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.DgvDetalle = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TIvas = New FENLEREN.Data.Maestros.Tesoreria.Impuestos()
        Me.ClBase = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImpIVA = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImpReq = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRetencion = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClIRPF = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImpTotal = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClNoDeducible = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPortes = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDtoPp = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClCCoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
        Me.TDetalleFacturas = New FENLEREN.Data.Movimientos.Contabilidad.DetalleFactRecb()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdShowAsiento2 = New Pribeza.WinForms.SearchButton()
        Me.LblAsiento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblLiquidacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtLiquidacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TMod303Lite = New FENLEREN.Data.Movimientos.Contabilidad.Modelo303Lite()
        Me.LblSII = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSII = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTotal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTotal = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblSuplidos = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSuplidos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblAranceles = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAranceles = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdSearchInmueble = New Pribeza.WinForms.SearchButton()
        Me.TxtInmueble = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TInmuebles = New FENLEREN.Data.Maestros.Contabilidad.Inmuebles()
        Me.LblInmueble = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApuntes = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstApuntes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClRecentNumRec = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentNumFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentFechaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentTipoProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentNombreFiscal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentBase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentIva = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentReq = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentAsiento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentComentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TbpDatos = New System.Windows.Forms.TabPage()
        Me.Row20 = New System.Windows.Forms.TableLayoutPanel()
        Me.DgvAsiento = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClCuenta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClComentario = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCodigoCc = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDebe = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClHaber = New Pribeza.WinForms.DGVNumericColumn()
        Me.Row24 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNumDoc_DA = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsiento_DA = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblAsiento_DA = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNumFra_DA = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNumFra_DA = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFechaAsiento_DA = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaValor_DA = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblFecAsiento_DA = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaValor_DA = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNumDoc_DA = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdShowAsiento = New Pribeza.WinForms.SearchButton()
        Me.Row21 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label()
        Me.Row22 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.Row23 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDatosFiscales = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblAsientoContable = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblReciboPago = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstRecibosPago = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClIDRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaVtoRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVtoRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImporteRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDeudaRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIBANRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClBancoRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CtxRecibosPago = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuModificaVctos = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblDocumentosOrigen = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstDocumentosOrigen = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClTipoOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIDOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClProveedorOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImporteOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClConformadoOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClReferenciaOrigen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TbpDocumentacion = New System.Windows.Forms.TabPage()
        Me.DocumentControl1 = New FENLEREN.Windows.BaseControls.DocumentControl()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        Me.TFacturasRecibidas = New FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas()
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsbExtracto = New System.Windows.Forms.ToolStripButton()
        Me.TsContabilizarPagos = New System.Windows.Forms.ToolStripButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpFactura.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row04.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TbpDatos.SuspendLayout()
        Me.Row20.SuspendLayout()
        CType(Me.DgvAsiento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row24.SuspendLayout()
        Me.Row21.SuspendLayout()
        Me.Row22.SuspendLayout()
        Me.Row23.SuspendLayout()
        Me.CtxRecibosPago.SuspendLayout()
        Me.TbpDocumentacion.SuspendLayout()
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        'TxtNif
        Me.TxtNif.BackColor = System.Drawing.Color.Empty
        Me.TxtNif.DataBaseField = "PrNif"
        Me.TxtNif.DataBaseValue = CType("", Object)
        Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(3, 19)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(134, 20)
        Me.TxtNif.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNif, "NIF o DNI del Proveedor o Acreedor")
        'CmbTipoNif
        Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNif.ContentType = Pribeza.WinForms.DbContentType.ItemCode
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
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio" & _
                        " de residencia", "Certificado de residencia", "Otro documento probatorio", "No censado"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(143, 19)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(134, 21)
        Me.CmbTipoNif.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        'TxtNombre
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "PrNombre"
        Me.TxtNombre.DataBaseValue = CType("", Object)
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(283, 19)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(274, 20)
        Me.TxtNombre.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila del proveedor, o nombre fiscal si se trata de una entidad jurídica")
        'TxtApellido1
        Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.DataBaseField = "PrApellido1"
        Me.TxtApellido1.DataBaseValue = CType("", Object)
        Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(563, 19)
        Me.TxtApellido1.MaxLength = 100
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(204, 20)
        Me.TxtApellido1.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer apellido del proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dejar en blanco en caso de enti" & _
                "dades jurídicas.")
        'TxtApellido2
        Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.DataBaseField = "PrApellido2"
        Me.TxtApellido2.DataBaseValue = CType("", Object)
        Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(773, 19)
        Me.TxtApellido2.MaxLength = 100
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(205, 20)
        Me.TxtApellido2.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo apellido del proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dejar en blanco en caso de entid" & _
                "ades jurídicas.")
        'TxtNombreFiscal
        Me.TxtNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreFiscal.DataBaseField = "PrNombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = CType("", Object)
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(227, 23)
        Me.TxtNombreFiscal.MaxLength = 50
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(266, 20)
        Me.TxtNombreFiscal.TabIndex = 6
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del proveedor o acreedor seleccionado")
        'TxtNombreComercial
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "PrNombreComercial"
        Me.TxtNombreComercial.DataBaseValue = CType("", Object)
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(3, 19)
        Me.TxtNombreComercial.MaxLength = 200
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(386, 20)
        Me.TxtNombreComercial.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del proveedor o acreedor")
        'TxtTelefonos
        Me.TxtTelefonos.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.DataBaseField = "PrTelfs"
        Me.TxtTelefonos.DataBaseValue = CType("", Object)
        Me.TxtTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefonos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonos.Location = New System.Drawing.Point(395, 19)
        Me.TxtTelefonos.MaxLength = 25
        Me.TxtTelefonos.Name = "TxtTelefonos"
        Me.TxtTelefonos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.RelatedForm = Nothing
        Me.TxtTelefonos.RelatedTable = Nothing
        Me.TxtTelefonos.Size = New System.Drawing.Size(190, 20)
        Me.TxtTelefonos.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtTelefonos, "Principales teléfonos de contacto del proveedor o acreedor")
        'TxtDomicilio
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "PrDomicilio"
        Me.TxtDomicilio.DataBaseValue = CType("", Object)
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(591, 19)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(387, 20)
        Me.TxtDomicilio.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio fiscal del proveedor o acreedor")
        'TxtCodPostal
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.DataBaseField = "PrCP"
        Me.TxtCodPostal.DataBaseValue = CType("", Object)
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(3, 19)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(84, 20)
        Me.TxtCodPostal.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código postal del domicilio fiscal")
        'CmbPoblacion
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPoblacion.DataBaseField = "PrPoblacion"
        Me.CmbPoblacion.DataBaseValue = CType("", Object)
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(117, 19)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(384, 21)
        Me.CmbPoblacion.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población del domicilio fiscal")
        'CmbProvincia
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbProvincia.DataBaseField = "PrProvincia"
        Me.CmbProvincia.DataBaseValue = CType("", Object)
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos" & _
                        "", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Ja" & _
                        "én", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra" & _
                        "", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Z" & _
                        "aragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(507, 19)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(254, 21)
        Me.CmbProvincia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del domicilio fiscal")
        'CmbPais
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.Code
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(767, 19)
        Me.CmbPais.MaxLength = 2
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(211, 21)
        Me.CmbPais.Sorted = True
        Me.CmbPais.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País del domicilio fiscal")
        'CmbRegimenIva
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CmbRegimenIva.DataBaseField = "TipoIva"
        Me.CmbRegimenIva.DataBaseValue = CType(-1, Object)
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, " & _
                        "Importación", "Exento: Otros motivos", "Autofactura DUA"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(499, 23)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(198, 21)
        Me.CmbRegimenIva.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIva, "Indica el régimen de IVA de la factura")
        'ClNombreIVA
        Me.ClNombreIVA.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.TitleAndRowText
        Me.ClNombreIVA.ButtonImage = Nothing
        Me.ClNombreIVA.ColumnTitle = "Descripción IVA"
        Me.ClNombreIVA.DataBaseField = Nothing
        Me.ClNombreIVA.DataTable = Nothing
        Me.ClNombreIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.DefaultCellStyle.Font = Nothing
        Me.ClNombreIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.FillWeight = CType(50, Byte)
        Me.ClNombreIVA.Name = "ClNombreIVA"
        Me.ClNombreIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreIVA.ReadOnly = True
        Me.ClNombreIVA.RelatedForm = Nothing
        Me.ClNombreIVA.ShowSummaryCell = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClNombreIVA.SummaryCell = DGVTextBoxCell1
        Me.ClNombreIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.SummaryCellStyle.Font = Nothing
        Me.ClNombreIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.ToolTipText = "Descirpción del IVA seleccionado"
        Me.ClNombreIVA.Width = 0
        'CmbPeriodo
        Me.CmbPeriodo.BackColor = System.Drawing.Color.Empty
        Me.CmbPeriodo.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CmbPeriodo.DataBaseField = Nothing
        Me.CmbPeriodo.DataBaseValue = CType(-1, Object)
        Me.CmbPeriodo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPeriodo.Enabled = False
        Me.CmbPeriodo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPeriodo.Items.AddRange(New Object() {"Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre", "Enero", "Febrero" & _
                        "", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbPeriodo.Location = New System.Drawing.Point(198, 23)
        Me.CmbPeriodo.Name = "CmbPeriodo"
        Me.CmbPeriodo.RelatedForm = Nothing
        Me.CmbPeriodo.Size = New System.Drawing.Size(144, 21)
        Me.CmbPeriodo.TabIndex = 4
        'ClNombreCuenta
        Me.ClNombreCuenta.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.TitleAndRowText
        Me.ClNombreCuenta.ButtonImage = Nothing
        Me.ClNombreCuenta.ColumnTitle = "Descripción Cuenta"
        Me.ClNombreCuenta.DataBaseField = Nothing
        Me.ClNombreCuenta.DataTable = Nothing
        Me.ClNombreCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.DefaultCellStyle.Font = Nothing
        Me.ClNombreCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.FillWeight = CType(35, Byte)
        Me.ClNombreCuenta.Name = "ClNombreCuenta"
        Me.ClNombreCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCuenta.ReadOnly = True
        Me.ClNombreCuenta.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClNombreCuenta.SummaryCell = DGVTextBoxCell2
        Me.ClNombreCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.SummaryCellStyle.Font = Nothing
        Me.ClNombreCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.ToolTipText = "Descirpción de la cuenta seleccionada"
        Me.ClNombreCuenta.Width = 210
        'ClNombreCcoste
        Me.ClNombreCcoste.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.TitleAndRowText
        Me.ClNombreCcoste.ButtonImage = Nothing
        Me.ClNombreCcoste.ColumnTitle = "Descripción Centro Coste"
        Me.ClNombreCcoste.DataBaseField = Nothing
        Me.ClNombreCcoste.DataTable = Nothing
        Me.ClNombreCcoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.DefaultCellStyle.Font = Nothing
        Me.ClNombreCcoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.FillWeight = CType(20, Byte)
        Me.ClNombreCcoste.Name = "ClNombreCcoste"
        Me.ClNombreCcoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCcoste.ReadOnly = True
        Me.ClNombreCcoste.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClNombreCcoste.SummaryCell = DGVTextBoxCell3
        Me.ClNombreCcoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.SummaryCellStyle.Font = Nothing
        Me.ClNombreCcoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.ToolTipText = "Descripción del centro de coste seleccionado"
        Me.ClNombreCcoste.Width = 120
        'MainTabControl
        Me.MainTabControl.Controls.Add(Me.TbpFactura)
        Me.MainTabControl.Controls.Add(Me.TbpDatos)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1001, 553)
        Me.MainTabControl.TabIndex = 1
        'TbpFactura
        Me.TbpFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFactura.Controls.Add(Me.MainLayout)
        Me.TbpFactura.Location = New System.Drawing.Point(4, 22)
        Me.TbpFactura.Name = "TbpFactura"
        Me.TbpFactura.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFactura.Size = New System.Drawing.Size(993, 527)
        Me.TbpFactura.TabIndex = 0
        Me.TbpFactura.Text = "Factura Recibida"
        'MainLayout
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.DgvDetalle, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Controls.Add(Me.LblApuntes, 0, 4)
        Me.MainLayout.Controls.Add(Me.LstApuntes, 0, 5)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 6
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Size = New System.Drawing.Size(987, 521)
        Me.MainLayout.TabIndex = 0
        'Row01
        Me.Row01.ColumnCount = 9
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.Controls.Add(Me.LblEjercicio, 0, 0)
        Me.Row01.Controls.Add(Me.TxtEjercicio, 0, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 1, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 1, 1)
        Me.Row01.Controls.Add(Me.LblFechaFactura, 4, 0)
        Me.Row01.Controls.Add(Me.TxtFactura, 3, 1)
        Me.Row01.Controls.Add(Me.LblFechaValor, 5, 0)
        Me.Row01.Controls.Add(Me.TxtFechaFactura, 4, 1)
        Me.Row01.Controls.Add(Me.TxtFechaValor, 5, 1)
        Me.Row01.Controls.Add(Me.LblComentario, 7, 0)
        Me.Row01.Controls.Add(Me.TxtComentario, 7, 1)
        Me.Row01.Controls.Add(Me.LblFactura, 3, 0)
        Me.Row01.Controls.Add(Me.TxtNumDocumento, 2, 1)
        Me.Row01.Controls.Add(Me.LblNumDocumento, 2, 0)
        Me.Row01.Controls.Add(Me.LblFechaContable, 6, 0)
        Me.Row01.Controls.Add(Me.TxtFechaContable, 6, 1)
        Me.Row01.Controls.Add(Me.LblObservaciones, 8, 0)
        Me.Row01.Controls.Add(Me.TxtObservaciones, 8, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(987, 47)
        Me.Row01.TabIndex = 0
        'LblEjercicio
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(3, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(64, 20)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtEjercicio
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = CType(1900D, Object)
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(3, 23)
        Me.TxtEjercicio.MaxRecommendedValue = CType(9999D, Decimal)
        Me.TxtEjercicio.Maxvalue = CType(9999D, Decimal)
        Me.TxtEjercicio.MinRecommendedValue = CType(1900D, Decimal)
        Me.TxtEjercicio.MinValue = CType(1900D, Decimal)
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(64, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "1.900"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, resources.GetString("TxtEjercicio.ToolTip"))
        Me.TxtEjercicio.Value = New Decimal(New Integer() {1900, 0, 0, 0})
        'LblCodigo
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(73, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(94, 20)
        Me.LblCodigo.TabIndex = 2
        Me.LblCodigo.Text = "Nº Recepción"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtCodigo
        Me.TxtCodigo.AcceptsReturn = CType(False, Object)
        Me.TxtCodigo.AcceptsTab = CType(False, Object)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(73, 23)
        Me.TxtCodigo.MaxLength = 6
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, resources.GetString("TxtCodigo.ToolTip"))
        'LblFechaFactura
        Me.LblFechaFactura.AutoSize = True
        Me.LblFechaFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaFactura.Location = New System.Drawing.Point(413, 0)
        Me.LblFechaFactura.Name = "LblFechaFactura"
        Me.LblFechaFactura.Size = New System.Drawing.Size(114, 20)
        Me.LblFechaFactura.TabIndex = 8
        Me.LblFechaFactura.Text = "Fecha Factura"
        Me.LblFechaFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtFactura
        Me.TxtFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactura.DataBaseField = "Nfra"
        Me.TxtFactura.DataBaseValue = CType("", Object)
        Me.TxtFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.IsRequired = True
        Me.TxtFactura.Location = New System.Drawing.Point(293, 23)
        Me.TxtFactura.MaxLength = 32
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(114, 20)
        Me.TxtFactura.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtFactura, resources.GetString("TxtFactura.ToolTip"))
        'LblFechaValor
        Me.LblFechaValor.AutoSize = True
        Me.LblFechaValor.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaValor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaValor.ForeColor = System.Drawing.SystemColors.ControlText
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
End Namespace
