Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.Language
Imports System.ComponentModel
Imports FENLEREN.Windows.Components

Namespace Movimientos.Almacen
Partial Class FrmTraspasosAlmacen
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
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DgvColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DgvTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DgvTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim DgvTextBoxCell8 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTraspasosAlmacen))
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelfCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Me.ClNombreAlmacenOrigen = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TAlmacenesOrigen = New FENLEREN.Data.Maestros.Articulos.Almacenes
        Me.TxtAlmacenOrigenNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtAlmacenDestinoNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClNombreAlmacenDestino = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreDelegacion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelfDelegacion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreTransporte = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelfTransporte = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtDomicilioEnvio = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCodPostalEnvio = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmbPoblacionEnvio = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbProvinciaEnvio = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbPaisEnvio = New FENLEREN.Windows.BaseControls.ComboBox
        Me.ClAlmacenOrigen = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TxtAlmacenOrigen = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtAlmacenDestino = New FENLEREN.Windows.BaseControls.TextBox
        Me.TAlmacenesDestino = New FENLEREN.Data.Maestros.Articulos.Almacenes
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Me.ClNombreArticulo = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes
        Me.ClAlmacenDestino = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClCaducidad = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClUbicacionOrigen = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClUbicacionDestino = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClUds = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn
        Me.TxtApCodFPag = New FENLEREN.Windows.BaseControls.TextBox
        Me.TctCodPrv = New FENLEREN.Windows.BaseControls.TextBox
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripSplitButton
        Me.CmdPrint = New System.Windows.Forms.ToolStripSplitButton
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TsClonaTraspaso = New System.Windows.Forms.ToolStripButton
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton
        Me.CmdPrintMany = New System.Windows.Forms.ToolStripButton
        Me.TsbVaciarAlm = New System.Windows.Forms.ToolStripButton
        Me.TsPrintLabels = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsWizard = New System.Windows.Forms.ToolStripSplitButton
        Me.TsRellenaAlbCompra = New FENLEREN.Windows.Components.AutomatedMenuItem
        Me.TbpDocumentacion = New System.Windows.Forms.TabPage
        Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl
        Me.TbpTraspasoAlmacen = New System.Windows.Forms.TabPage
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Row00 = New System.Windows.Forms.TableLayoutPanel
        Me.Row12 = New System.Windows.Forms.TableLayoutPanel
        Me.CmdBuscaAlmacenDestino = New Pribeza.WinForms.SearchButton
        Me.LblFPagoNombre = New FENLEREN.Windows.BaseControls.Label
        Me.Label4 = New FENLEREN.Windows.BaseControls.Label
        Me.Row11 = New System.Windows.Forms.TableLayoutPanel
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label
        Me.CmdBuscaAlmacenOrigen = New Pribeza.WinForms.SearchButton
        Me.LblAlmacenNombre = New FENLEREN.Windows.BaseControls.Label
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFecha = New Pribeza.WinForms.DatePicker
        Me.LblRef = New FENLEREN.Windows.BaseControls.Label
        Me.TxtRef = New FENLEREN.Windows.BaseControls.TextBox
        Me.TbcDatosTraspaso = New FENLEREN.Windows.BaseControls.CustomTabControl
        Me.TbpDatosGenerales = New System.Windows.Forms.TabPage
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtRevisor = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblRevisor = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCargador = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblCargador = New FENLEREN.Windows.BaseControls.Label
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
        Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label
        Me.TbpDepositoCliente = New System.Windows.Forms.TabPage
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblTelfDelegacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreDelegacion = New FENLEREN.Windows.BaseControls.Label
        Me.CmdBuscaDelegacion = New Pribeza.WinForms.SearchButton
        Me.TxtDelegacion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones
        Me.LblDelegacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton
        Me.LblClienteNombre = New FENLEREN.Windows.BaseControls.Label
        Me.LblTelfCliente = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.TbpDireccionEntrega = New System.Windows.Forms.TabPage
        Me.Row50 = New System.Windows.Forms.TableLayoutPanel
        Me.Row53 = New System.Windows.Forms.TableLayoutPanel
        Me.LblPaquetes = New FENLEREN.Windows.BaseControls.Label
        Me.TxtPaquetes = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblPeso = New FENLEREN.Windows.BaseControls.Label
        Me.TxtPeso = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblDomicilioEnvio = New FENLEREN.Windows.BaseControls.Label
        Me.Row51 = New System.Windows.Forms.TableLayoutPanel
        Me.CmdSearchTransporte = New Pribeza.WinForms.SearchButton
        Me.TxtTransportista = New FENLEREN.Windows.BaseControls.TextBox
        Me.TTransportistas = New FENLEREN.Data.Maestros.Otros.Transportistas
        Me.LblTransportista = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreTransporte = New FENLEREN.Windows.BaseControls.Label
        Me.LblTelfTransporte = New FENLEREN.Windows.BaseControls.Label
        Me.Row54 = New System.Windows.Forms.TableLayoutPanel
        Me.CmdSearchPoblacionEnvio = New Pribeza.WinForms.SearchButton
        Me.LblCodPostalEnvio = New FENLEREN.Windows.BaseControls.Label
        Me.LblPoblacionEnvio = New FENLEREN.Windows.BaseControls.Label
        Me.LblProvinciaEnvio = New FENLEREN.Windows.BaseControls.Label
        Me.LblPaisEnvio = New FENLEREN.Windows.BaseControls.Label
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClCoste = New Pribeza.WinForms.DGVNumericColumn
        Me.TLTraspasosAlmacen = New FENLEREN.Data.Movimientos.Almacen.LTraspasosAlmacen
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.TbpObservaciones = New System.Windows.Forms.TabPage
        Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox
        Me.TTraspasosAlmacen = New FENLEREN.Data.Movimientos.Almacen.TraspasosAlmacen
        Me.TAlbaranesCompra = New FENLEREN.Data.Movimientos.Almacen.AlbaranesCompra
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.TbpDocumentacion.SuspendLayout()
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpTraspasoAlmacen.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.Row00.SuspendLayout()
        Me.Row12.SuspendLayout()
        Me.Row11.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.TbcDatosTraspaso.SuspendLayout()
        Me.TbpDatosGenerales.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.TbpDepositoCliente.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.TbpDireccionEntrega.SuspendLayout()
        Me.Row50.SuspendLayout()
        Me.Row53.SuspendLayout()
        Me.Row51.SuspendLayout()
        Me.Row54.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpObservaciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "NombreFiscal"
        FieldRelation1.RelatedControl = Me.TxtNombreFiscal
        FieldRelation2.FieldName = "Telfs"
        FieldRelation2.RelatedControl = Me.TxtTelfCliente
        Me.TxtCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente")
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = ""
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtCliente
        Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation3)
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(250, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Cliente")
        '
        'TxtTelfCliente
        '
        Me.TxtTelfCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfCliente.DataBaseField = ""
        Me.TxtTelfCliente.DataBaseValue = ""
        Me.TxtTelfCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfCliente.Location = New System.Drawing.Point(363, 21)
        Me.TxtTelfCliente.MaxLength = 25
        Me.TxtTelfCliente.Name = "TxtTelfCliente"
        Me.TxtTelfCliente.ReadOnly = True
        Me.TxtTelfCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Nothing
        Me.TxtTelfCliente.RelatedFields.Add(FieldRelation4)
        Me.TxtTelfCliente.RelatedForm = Nothing
        Me.TxtTelfCliente.RelatedTable = Nothing
        Me.TxtTelfCliente.Size = New System.Drawing.Size(132, 20)
        Me.TxtTelfCliente.TabIndex = 6
        Me.TxtTelfCliente.TabStop = False
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'ClNombreAlmacenOrigen
        '
        Me.ClNombreAlmacenOrigen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClNombreAlmacenOrigen.ButtonImage = Nothing
        Me.ClNombreAlmacenOrigen.ColumnTitle = "Descripción"
        Me.ClNombreAlmacenOrigen.DataBaseField = Nothing
        Me.ClNombreAlmacenOrigen.DataTable = Me.TAlmacenesOrigen
        Me.ClNombreAlmacenOrigen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenOrigen.DefaultCellStyle.Font = Nothing
        Me.ClNombreAlmacenOrigen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenOrigen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenOrigen.FillWeight = CType(25, Byte)
        Me.ClNombreAlmacenOrigen.MinimumWidth = 120
        Me.ClNombreAlmacenOrigen.Name = "ClNombreAlmacenOrigen"
        Me.ClNombreAlmacenOrigen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAlmacenOrigen.ReadOnly = True
        Me.ClNombreAlmacenOrigen.RelatedForm = Nothing
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClNombreAlmacenOrigen.SummaryCell = DgvTextBoxCell1
        Me.ClNombreAlmacenOrigen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenOrigen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacenOrigen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenOrigen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenOrigen.ToolTipText = Nothing
        Me.ClNombreAlmacenOrigen.Width = 120
        '
        'TAlmacenesOrigen
        '
        Me.TAlmacenesOrigen.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenesOrigen.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenesOrigen.TableName = "Almacenes"
        '
        'TxtAlmacenOrigenNombre
        '
        Me.TxtAlmacenOrigenNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenOrigenNombre.DataBaseField = ""
        Me.TxtAlmacenOrigenNombre.DataBaseValue = ""
        Me.TxtAlmacenOrigenNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenOrigenNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenOrigenNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenOrigenNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenOrigenNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenOrigenNombre.Location = New System.Drawing.Point(107, 21)
        Me.TxtAlmacenOrigenNombre.MaxLength = 2
        Me.TxtAlmacenOrigenNombre.Name = "TxtAlmacenOrigenNombre"
        Me.TxtAlmacenOrigenNombre.ReadOnly = True
        Me.TxtAlmacenOrigenNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenOrigenNombre.RelatedForm = Nothing
        Me.TxtAlmacenOrigenNombre.RelatedTable = Nothing
        Me.TxtAlmacenOrigenNombre.Size = New System.Drawing.Size(463, 20)
        Me.TxtAlmacenOrigenNombre.TabIndex = 4
        Me.TxtAlmacenOrigenNombre.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenOrigenNombre, "Descripción del almacén de origen")
        '
        'TxtAlmacenDestinoNombre
        '
        Me.TxtAlmacenDestinoNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenDestinoNombre.DataBaseField = ""
        Me.TxtAlmacenDestinoNombre.DataBaseValue = ""
        Me.TxtAlmacenDestinoNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenDestinoNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenDestinoNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenDestinoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenDestinoNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenDestinoNombre.Location = New System.Drawing.Point(107, 21)
        Me.TxtAlmacenDestinoNombre.MaxLength = 2
        Me.TxtAlmacenDestinoNombre.Name = "TxtAlmacenDestinoNombre"
        Me.TxtAlmacenDestinoNombre.ReadOnly = True
        Me.TxtAlmacenDestinoNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenDestinoNombre.RelatedForm = Nothing
        Me.TxtAlmacenDestinoNombre.RelatedTable = Nothing
        Me.TxtAlmacenDestinoNombre.Size = New System.Drawing.Size(463, 20)
        Me.TxtAlmacenDestinoNombre.TabIndex = 4
        Me.TxtAlmacenDestinoNombre.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenDestinoNombre, "Descripción del almacén destino")
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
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
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DgvTextBoxCell2
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 120
        '
        'ClNombreAlmacenDestino
        '
        Me.ClNombreAlmacenDestino.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClNombreAlmacenDestino.ButtonImage = Nothing
        Me.ClNombreAlmacenDestino.ColumnTitle = "Descripción"
        Me.ClNombreAlmacenDestino.DataBaseField = Nothing
        Me.ClNombreAlmacenDestino.DataTable = Nothing
        Me.ClNombreAlmacenDestino.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenDestino.DefaultCellStyle.Font = Nothing
        Me.ClNombreAlmacenDestino.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenDestino.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacenDestino.FillWeight = CType(25, Byte)
        Me.ClNombreAlmacenDestino.MinimumWidth = 120
        Me.ClNombreAlmacenDestino.Name = "ClNombreAlmacenDestino"
        Me.ClNombreAlmacenDestino.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAlmacenDestino.ReadOnly = True
        Me.ClNombreAlmacenDestino.RelatedForm = Nothing
        Me.ClNombreAlmacenDestino.SummaryCell = DgvTextBoxCell1
        Me.ClNombreAlmacenDestino.ToolTipText = Nothing
        Me.ClNombreAlmacenDestino.Width = 120
        '
        'TxtNombreVendedor
        '
        Me.TxtNombreVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.DataBaseField = ""
        Me.TxtNombreVendedor.DataBaseValue = ""
        Me.TxtNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreVendedor.MaxLength = 0
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(382, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
        '
        'TxtNombreDelegacion
        '
        Me.TxtNombreDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreDelegacion.DataBaseField = Nothing
        Me.TxtNombreDelegacion.DataBaseValue = ""
        Me.TxtNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreDelegacion.Location = New System.Drawing.Point(107, 64)
        Me.TxtNombreDelegacion.Name = "TxtNombreDelegacion"
        Me.TxtNombreDelegacion.ReadOnly = True
        Me.TxtNombreDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Nothing
        Me.TxtNombreDelegacion.RelatedFields.Add(FieldRelation5)
        Me.TxtNombreDelegacion.RelatedForm = Nothing
        Me.TxtNombreDelegacion.RelatedTable = Nothing
        Me.TxtNombreDelegacion.Size = New System.Drawing.Size(250, 20)
        Me.TxtNombreDelegacion.TabIndex = 11
        Me.TxtNombreDelegacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreDelegacion, "Descripción de la Delegación")
        '
        'TxtTelfDelegacion
        '
        Me.TxtTelfDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfDelegacion.DataBaseField = Nothing
        Me.TxtTelfDelegacion.DataBaseValue = ""
        Me.TxtTelfDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfDelegacion.Location = New System.Drawing.Point(363, 64)
        Me.TxtTelfDelegacion.Name = "TxtTelfDelegacion"
        Me.TxtTelfDelegacion.ReadOnly = True
        Me.TxtTelfDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation6.FieldName = "Nombre"
        FieldRelation6.RelatedControl = Nothing
        Me.TxtTelfDelegacion.RelatedFields.Add(FieldRelation6)
        Me.TxtTelfDelegacion.RelatedForm = Nothing
        Me.TxtTelfDelegacion.RelatedTable = Nothing
        Me.TxtTelfDelegacion.Size = New System.Drawing.Size(132, 20)
        Me.TxtTelfDelegacion.TabIndex = 13
        Me.TxtTelfDelegacion.TabStop = False
        '
        'TxtNombreTarifa
        '
        Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
        Me.Row02.SetColumnSpan(Me.TxtNombreTarifa, 2)
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = ""
        Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(107, 107)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation7.FieldName = "Nombre"
        FieldRelation7.RelatedControl = Nothing
        Me.TxtNombreTarifa.RelatedFields.Add(FieldRelation7)
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(388, 20)
        Me.TxtNombreTarifa.TabIndex = 18
        Me.TxtNombreTarifa.TabStop = False
        '
        'TxtNombreTransporte
        '
        Me.TxtNombreTransporte.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.DataBaseField = ""
        Me.TxtNombreTransporte.DataBaseValue = ""
        Me.TxtNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTransporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTransporte.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreTransporte.MaxLength = 10
        Me.TxtNombreTransporte.Name = "TxtNombreTransporte"
        Me.TxtNombreTransporte.ReadOnly = True
        Me.TxtNombreTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.RelatedForm = Nothing
        Me.TxtNombreTransporte.RelatedTable = Nothing
        Me.TxtNombreTransporte.Size = New System.Drawing.Size(246, 20)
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
        Me.TxtTelfTransporte.Location = New System.Drawing.Point(359, 21)
        Me.TxtTelfTransporte.Name = "TxtTelfTransporte"
        Me.TxtTelfTransporte.ReadOnly = True
        Me.TxtTelfTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.RelatedForm = Nothing
        Me.TxtTelfTransporte.RelatedTable = Nothing
        Me.TxtTelfTransporte.Size = New System.Drawing.Size(130, 20)
        Me.TxtTelfTransporte.TabIndex = 6
        Me.TxtTelfTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelfTransporte, "Teléfono de contacto del transportista")
        '
        'TxtDomicilioEnvio
        '
        Me.TxtDomicilioEnvio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.DataBaseField = "DomicilioEnvio"
        Me.TxtDomicilioEnvio.DataBaseValue = ""
        Me.TxtDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilioEnvio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilioEnvio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilioEnvio.Location = New System.Drawing.Point(183, 21)
        Me.TxtDomicilioEnvio.MaxLength = 100
        Me.TxtDomicilioEnvio.Name = "TxtDomicilioEnvio"
        Me.TxtDomicilioEnvio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.RelatedForm = Nothing
        Me.TxtDomicilioEnvio.RelatedTable = Nothing
        Me.TxtDomicilioEnvio.Size = New System.Drawing.Size(306, 20)
        Me.TxtDomicilioEnvio.TabIndex = 5
        '
        'TxtCodPostalEnvio
        '
        Me.TxtCodPostalEnvio.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.DataBaseField = "CPEnvio"
        Me.TxtCodPostalEnvio.DataBaseValue = ""
        Me.TxtCodPostalEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostalEnvio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostalEnvio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.CmbPoblacionEnvio.ContentType = Pribeza.WinForms.DbContentType.Cadena
        Me.CmbPoblacionEnvio.DataBaseField = "PoblacionEnvio"
        Me.CmbPoblacionEnvio.DataBaseValue = ""
        Me.CmbPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacionEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacionEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacionEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacionEnvio.Location = New System.Drawing.Point(107, 21)
        Me.CmbPoblacionEnvio.MaxLength = 40
        Me.CmbPoblacionEnvio.Name = "CmbPoblacionEnvio"
        Me.CmbPoblacionEnvio.RelatedForm = Nothing
        Me.CmbPoblacionEnvio.Size = New System.Drawing.Size(149, 21)
        Me.CmbPoblacionEnvio.TabIndex = 4
        '
        'CmbProvinciaEnvio
        '
        Me.CmbProvinciaEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbProvinciaEnvio.ContentType = Pribeza.WinForms.DbContentType.Cadena
        Me.CmbProvinciaEnvio.DataBaseField = "ProvinciaEnvio"
        Me.CmbProvinciaEnvio.DataBaseValue = ""
        Me.CmbProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvinciaEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvinciaEnvio.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvinciaEnvio.Location = New System.Drawing.Point(262, 21)
        Me.CmbProvinciaEnvio.MaxLength = 40
        Me.CmbProvinciaEnvio.Name = "CmbProvinciaEnvio"
        Me.CmbProvinciaEnvio.RelatedForm = Nothing
        Me.CmbProvinciaEnvio.Size = New System.Drawing.Size(110, 21)
        Me.CmbProvinciaEnvio.TabIndex = 6
        '
        'CmbPaisEnvio
        '
        Me.CmbPaisEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbPaisEnvio.ContentType = Pribeza.WinForms.DbContentType.AutoDiccionario
        Me.CmbPaisEnvio.DataBaseField = "PaisEnvio"
        Me.CmbPaisEnvio.DataBaseValue = Nothing
        Me.CmbPaisEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPaisEnvio.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPaisEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaisEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPaisEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaisEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPaisEnvio.Location = New System.Drawing.Point(378, 21)
        Me.CmbPaisEnvio.MaxLength = 2
        Me.CmbPaisEnvio.Name = "CmbPaisEnvio"
        Me.CmbPaisEnvio.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPaisEnvio.Size = New System.Drawing.Size(111, 21)
        Me.CmbPaisEnvio.TabIndex = 8
        '
        'ClAlmacenOrigen
        '
        Me.ClAlmacenOrigen.AutoFill = True
        Me.ClAlmacenOrigen.ButtonImage = My.Resources.Resources.Magnify
        Me.ClAlmacenOrigen.ColumnTitle = "Alm. Origen"
        Me.ClAlmacenOrigen.DataBaseField = "AlmacenOrigen"
        Me.ClAlmacenOrigen.DataTable = Me.TAlmacenesOrigen
        Me.ClAlmacenOrigen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacenOrigen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacenOrigen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacenOrigen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacenOrigen.FillWeight = CType(100, Byte)
        Me.ClAlmacenOrigen.IsRequired = True
        Me.ClAlmacenOrigen.MaxLenght = 2
        Me.ClAlmacenOrigen.MinimumWidth = 50
        Me.ClAlmacenOrigen.Name = "ClAlmacenOrigen"
        Me.ClAlmacenOrigen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation1.FieldName = "Nombre"
        DgvColumnFieldRelation1.RelatedColumn = Me.ClNombreAlmacenOrigen
        Me.ClAlmacenOrigen.RelatedFields.Add(DgvColumnFieldRelation1)
        Me.ClAlmacenOrigen.RelatedForm = Nothing
        Me.ClAlmacenOrigen.ShowButton = True
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClAlmacenOrigen.SummaryCell = DgvTextBoxCell3
        Me.ClAlmacenOrigen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacenOrigen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacenOrigen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacenOrigen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacenOrigen.ToolTipText = Nothing
        Me.ClAlmacenOrigen.Width = 65
        '
        'TxtAlmacenOrigen
        '
        Me.TxtAlmacenOrigen.AutoFill = True
        Me.TxtAlmacenOrigen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenOrigen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacenOrigen.DataBaseField = "AlmacenOrigen"
        Me.TxtAlmacenOrigen.DataBaseValue = ""
        Me.TxtAlmacenOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenOrigen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenOrigen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenOrigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenOrigen.IsRequired = True
        Me.TxtAlmacenOrigen.Location = New System.Drawing.Point(3, 21)
        Me.TxtAlmacenOrigen.MaxLength = 2
        Me.TxtAlmacenOrigen.Name = "TxtAlmacenOrigen"
        Me.TxtAlmacenOrigen.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation8.FieldName = "Nombre"
        FieldRelation8.RelatedControl = Me.TxtAlmacenOrigenNombre
        Me.TxtAlmacenOrigen.RelatedFields.Add(FieldRelation8)
        Me.TxtAlmacenOrigen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacenOrigen.RelatedTable = Me.TAlmacenesOrigen
        Me.TxtAlmacenOrigen.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmacenOrigen.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenOrigen, "Código del almacén de origen")
        '
        'TxtAlmacenDestino
        '
        Me.TxtAlmacenDestino.AutoFill = True
        Me.TxtAlmacenDestino.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenDestino.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacenDestino.DataBaseField = "AlmacenDestino"
        Me.TxtAlmacenDestino.DataBaseValue = ""
        Me.TxtAlmacenDestino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenDestino.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenDestino.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacenDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenDestino.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenDestino.IsRequired = True
        Me.TxtAlmacenDestino.Location = New System.Drawing.Point(3, 21)
        Me.TxtAlmacenDestino.MaxLength = 2
        Me.TxtAlmacenDestino.Name = "TxtAlmacenDestino"
        Me.TxtAlmacenDestino.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation9.FieldName = "Nombre"
        FieldRelation9.RelatedControl = Me.TxtAlmacenDestinoNombre
        Me.TxtAlmacenDestino.RelatedFields.Add(FieldRelation9)
        Me.TxtAlmacenDestino.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacenDestino.RelatedTable = Me.TAlmacenesDestino
        Me.TxtAlmacenDestino.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmacenDestino.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenDestino, "Código del almacén de destino")
        '
        'TAlmacenesDestino
        '
        Me.TAlmacenesDestino.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenesDestino.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenesDestino.TableName = "Almacenes"
        '
        'ClArticulo
        '
        Me.ClArticulo.ButtonImage = My.Resources.Resources.Magnify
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
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClArticulo.SummaryCell = DgvTextBoxCell4
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de artículo"
        Me.ClArticulo.Width = 120
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.SearchKey = "Ventas"
        Me.TArticulos.TableName = "Articulos"
        '
        'ClNombreArticulo
        '
        Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClNombreArticulo.ButtonImage = Nothing
        Me.ClNombreArticulo.ColumnTitle = "Descripción"
        Me.ClNombreArticulo.DataBaseField = "Descripcion"
        Me.ClNombreArticulo.DataTable = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.Font = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.FillWeight = CType(50, Byte)
        Me.ClNombreArticulo.MaxLenght = 2000
        Me.ClNombreArticulo.MinimumWidth = 170
        Me.ClNombreArticulo.Name = "ClNombreArticulo"
        Me.ClNombreArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreArticulo.ReadOnly = True
        Me.ClNombreArticulo.RelatedForm = Nothing
        Me.ClNombreArticulo.ShowSummaryCell = True
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DgvTextBoxCell5
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo"
        Me.ClNombreArticulo.Width = 170
        '
        'ClVariante
        '
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = My.Resources.Resources.Magnify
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
        DgvColumnFieldRelation2.FieldName = "Nombre"
        DgvColumnFieldRelation2.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DgvColumnFieldRelation2)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DgvTextBoxCell6.DataTable = Nothing
        DgvTextBoxCell6.DataValue = ""
        DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell6.ShowButton = False
        Me.ClVariante.SummaryCell = DgvTextBoxCell6
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante de artículo"
        Me.ClVariante.Width = 70
        '
        'TVariantes
        '
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        '
        'ClAlmacenDestino
        '
        Me.ClAlmacenDestino.AutoFill = True
        Me.ClAlmacenDestino.ButtonImage = My.Resources.Resources.Magnify
        Me.ClAlmacenDestino.ColumnTitle = "Alm. Destino"
        Me.ClAlmacenDestino.DataBaseField = "AlmacenDestino"
        Me.ClAlmacenDestino.DataTable = Me.TAlmacenesDestino
        Me.ClAlmacenDestino.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacenDestino.DefaultCellStyle.Font = Nothing
        Me.ClAlmacenDestino.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacenDestino.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacenDestino.FillWeight = CType(100, Byte)
        Me.ClAlmacenDestino.IsRequired = True
        Me.ClAlmacenDestino.MaxLenght = 2
        Me.ClAlmacenDestino.MinimumWidth = 50
        Me.ClAlmacenDestino.Name = "ClAlmacenDestino"
        Me.ClAlmacenDestino.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation3.FieldName = "Nombre"
        DgvColumnFieldRelation3.RelatedColumn = Me.ClNombreAlmacenDestino
        Me.ClAlmacenDestino.RelatedFields.Add(DgvColumnFieldRelation3)
        Me.ClAlmacenDestino.RelatedForm = Nothing
        Me.ClAlmacenDestino.ShowButton = True
        Me.ClAlmacenDestino.SummaryCell = DgvTextBoxCell3
        Me.ClAlmacenDestino.ToolTipText = Nothing
        Me.ClAlmacenDestino.Width = 65
        '
        'ClLote
        '
        Me.ClLote.ButtonImage = My.Resources.Resources.Magnify
        Me.ClLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClLote.ColumnTitle = "Serie / Lote"
        Me.ClLote.DataBaseField = "Lote"
        Me.ClLote.DataTable = Nothing
        Me.ClLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.Font = Nothing
        Me.ClLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.FillWeight = CType(100, Byte)
        Me.ClLote.MaxLenght = 25
        Me.ClLote.MinimumWidth = 100
        Me.ClLote.Name = "ClLote"
        Me.ClLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClLote.RelatedForm = Nothing
        Me.ClLote.ShowButton = True
        DgvTextBoxCell7.DataTable = Nothing
        DgvTextBoxCell7.DataValue = ""
        DgvTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell7.ShowButton = False
        Me.ClLote.SummaryCell = DgvTextBoxCell7
        Me.ClLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.Font = Nothing
        Me.ClLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.ToolTipText = "Número de lote o número de serie del producto, según corresponda."
        '
        'ClCaducidad
        '
        Me.ClCaducidad.ButtonImage = Nothing
        Me.ClCaducidad.ColumnTitle = "Caducidad"
        Me.ClCaducidad.DataBaseField = "Caducidad"
        Me.ClCaducidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.Font = Nothing
        Me.ClCaducidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.FillWeight = CType(100, Byte)
        Me.ClCaducidad.MinimumWidth = 80
        Me.ClCaducidad.Name = "ClCaducidad"
        DgvDatePickerCell1.DataValue = Nothing
        DgvDatePickerCell1.ShowButton = False
        Me.ClCaducidad.SummaryCell = DgvDatePickerCell1
        Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.ToolTipText = "Fecha de caducidad del lote seleccionado"
        Me.ClCaducidad.Width = 80
        '
        'ClUbicacionOrigen
        '
        Me.ClUbicacionOrigen.ButtonImage = My.Resources.Resources.Magnify
        Me.ClUbicacionOrigen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClUbicacionOrigen.ColumnTitle = "Ubicación Orig."
        Me.ClUbicacionOrigen.DataBaseField = "UbicacionOrigen"
        Me.ClUbicacionOrigen.DataTable = Nothing
        Me.ClUbicacionOrigen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacionOrigen.DefaultCellStyle.Font = Nothing
        Me.ClUbicacionOrigen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacionOrigen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacionOrigen.FillWeight = CType(10, Byte)
        Me.ClUbicacionOrigen.MinimumWidth = 80
        Me.ClUbicacionOrigen.Name = "ClUbicacionOrigen"
        Me.ClUbicacionOrigen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacionOrigen.RelatedForm = Nothing
        Me.ClUbicacionOrigen.ShowButton = True
        DgvTextBoxCell8.DataTable = Nothing
        DgvTextBoxCell8.DataValue = ""
        DgvTextBoxCell8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell8.ShowButton = False
        Me.ClUbicacionOrigen.SummaryCell = DgvTextBoxCell8
        Me.ClUbicacionOrigen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacionOrigen.SummaryCellStyle.Font = Nothing
        Me.ClUbicacionOrigen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacionOrigen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacionOrigen.ToolTipText = "Ubicación de almacén de la cual se extrae el producto"
        Me.ClUbicacionOrigen.Width = 80
        '
        'ClUbicacionDestino
        '
        Me.ClUbicacionDestino.ButtonImage = My.Resources.Resources.Magnify
        Me.ClUbicacionDestino.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClUbicacionDestino.ColumnTitle = "Ubicación Dest."
        Me.ClUbicacionDestino.DataBaseField = "UbicacionDestino"
        Me.ClUbicacionDestino.DataTable = Nothing
        Me.ClUbicacionDestino.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacionDestino.DefaultCellStyle.Font = Nothing
        Me.ClUbicacionDestino.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacionDestino.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacionDestino.FillWeight = CType(10, Byte)
        Me.ClUbicacionDestino.MinimumWidth = 80
        Me.ClUbicacionDestino.Name = "ClUbicacionDestino"
        Me.ClUbicacionDestino.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacionDestino.RelatedForm = Nothing
        Me.ClUbicacionDestino.ShowButton = True
        Me.ClUbicacionDestino.SummaryCell = DgvTextBoxCell8
        Me.ClUbicacionDestino.ToolTipText = "Ubicación de almacén de la cual se extrae el producto"
        Me.ClUbicacionDestino.Width = 80
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.AutoDiccionario
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        DgvComboBoxCell1.DataValue = ""
        DgvComboBoxCell1.ShowButton = False
        Me.ClUndMedida.SummaryCell = DgvComboBoxCell1
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
        Me.ClUndMedida.Width = 150
        '
        'ClUds
        '
        Me.ClUds.ButtonImage = Nothing
        Me.ClUds.ColumnTitle = "Unidades"
        Me.ClUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUds.DataBaseField = "Unidades"
        Me.ClUds.Decimals = CType(3, Byte)
        Me.ClUds.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUds.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.DefaultCellStyle.Font = Nothing
        Me.ClUds.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.FillWeight = CType(100, Byte)
        Me.ClUds.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUds.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUds.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClUds.Name = "ClUds"
        Me.ClUds.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClUds.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell1.ShowButton = False
        Me.ClUds.SummaryCell = DgvNumericCell1
        Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de venta"
        Me.ClUds.Width = 83
        '
        'ClPrecio
        '
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Valor de Almacén"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(4, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        Me.ClPrecio.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell2
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = resources.GetString("ClPrecio.ToolTipText")
        Me.ClPrecio.Width = 90
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClImporte.ReadOnly = True
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(2, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell3.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell3
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe de la linea de venta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Unidades * precio)" & " - descuentos"
        Me.ClImporte.Width = 120
        '
        'TxtApCodFPag
        '
        Me.TxtApCodFPag.BackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.DataBaseField = Nothing
        Me.TxtApCodFPag.DataBaseValue = ""
        Me.TxtApCodFPag.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApCodFPag.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApCodFPag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApCodFPag.Location = New System.Drawing.Point(113, 19)
        Me.TxtApCodFPag.Name = "TxtApCodFPag"
        Me.TxtApCodFPag.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.RelatedForm = Nothing
        Me.TxtApCodFPag.RelatedTable = Nothing
        Me.TxtApCodFPag.Size = New System.Drawing.Size(68, 20)
        Me.TxtApCodFPag.TabIndex = 12
        '
        'TctCodPrv
        '
        Me.TctCodPrv.BackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.DataBaseField = "CodPrv"
        Me.TctCodPrv.DataBaseValue = ""
        Me.TctCodPrv.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TctCodPrv.FocusedBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TctCodPrv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TctCodPrv.Location = New System.Drawing.Point(291, 24)
        Me.TctCodPrv.Name = "TctCodPrv"
        Me.TctCodPrv.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.RelatedForm = Nothing
        Me.TctCodPrv.RelatedTable = Nothing
        Me.TctCodPrv.Size = New System.Drawing.Size(74, 20)
        Me.TctCodPrv.TabIndex = 7
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Name = "ToolSeparator2"
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsClonaTraspaso
        '
        Me.TsClonaTraspaso.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsClonaTraspaso.Image = My.Resources.Resources.copy
        Me.TsClonaTraspaso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClonaTraspaso.Name = "TsClonaTraspaso"
        Me.TsClonaTraspaso.Size = New System.Drawing.Size(28, 28)
        Me.TsClonaTraspaso.Text = "Duplicar movimiento"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.ToolSeparator2, Me.TsClonaTraspaso, Me.TsbVaciarAlm, Me.TsPrintLabels, Me.ToolStripSeparator1, Me.TsWizard})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1172, 31)
        Me.SecondaryStrip.TabIndex = 8
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(40, 28)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'CmdPrintMany
        '
        Me.CmdPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintMany.Image = My.Resources.Resources.PrintMultiDocs
        Me.CmdPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintMany.Name = "CmdPrintMany"
        Me.CmdPrintMany.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintMany.Text = "Diálogo de impresión de múltiples documentos"
        '
        'TsbVaciarAlm
        '
        Me.TsbVaciarAlm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbVaciarAlm.Image = My.Resources.Resources.Descargar
        Me.TsbVaciarAlm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbVaciarAlm.Name = "TsbVaciarAlm"
        Me.TsbVaciarAlm.Size = New System.Drawing.Size(28, 28)
        Me.TsbVaciarAlm.Text = "Vaciar almacén"
        '
        'TsPrintLabels
        '
        Me.TsPrintLabels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintLabels.Image = My.Resources.Resources.Etiquetas
        Me.TsPrintLabels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintLabels.Name = "TsPrintLabels"
        Me.TsPrintLabels.Size = New System.Drawing.Size(28, 28)
        Me.TsPrintLabels.Text = "Imprimir etiquetas de artículos"
        Me.TsPrintLabels.ToolTipText = "Imprimir etiquetas de artículos (F10)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsWizard
        '
        Me.TsWizard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsWizard.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsRellenaAlbCompra})
        Me.TsWizard.Image = My.Resources.Resources.wizard
        Me.TsWizard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsWizard.Name = "TsWizard"
        Me.TsWizard.Size = New System.Drawing.Size(40, 28)
        '
        'TsRellenaAlbCompra
        '
        Me.TsRellenaAlbCompra.Form = Nothing
        Me.TsRellenaAlbCompra.Name = "TsRellenaAlbCompra"
        Me.TsRellenaAlbCompra.Report = Nothing
        Me.TsRellenaAlbCompra.Size = New System.Drawing.Size(270, 22)
        Me.TsRellenaAlbCompra.Text = "Rellena a partir de albarán de compra"
        Me.TsRellenaAlbCompra.ToolTipText = "Agregar lineas desde Albarán de Compra"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(1164, 558)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "TraspasoAlmacen"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(1158, 552)
        Me.DcDocumentos.TabIndex = 0
        '
        'TbpTraspasoAlmacen
        '
        Me.TbpTraspasoAlmacen.AutoScroll = True
        Me.TbpTraspasoAlmacen.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
        Me.TbpTraspasoAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.TbpTraspasoAlmacen.Controls.Add(Me.MainLayout)
        Me.TbpTraspasoAlmacen.Location = New System.Drawing.Point(4, 22)
        Me.TbpTraspasoAlmacen.Name = "TbpTraspasoAlmacen"
        Me.TbpTraspasoAlmacen.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpTraspasoAlmacen.Size = New System.Drawing.Size(1164, 558)
        Me.TbpTraspasoAlmacen.TabIndex = 0
        Me.TbpTraspasoAlmacen.Text = "Traspaso de almacén"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.Row00, 0, 0)
        Me.MainLayout.Controls.Add(Me.TbcDatosTraspaso, 1, 0)
        Me.MainLayout.Controls.Add(Me.DgvArticulos, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 2
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1158, 552)
        Me.MainLayout.TabIndex = 0
        '
        'Row00
        '
        Me.Row00.ColumnCount = 1
        Me.Row00.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row00.Controls.Add(Me.Row12, 0, 2)
        Me.Row00.Controls.Add(Me.Row11, 0, 1)
        Me.Row00.Controls.Add(Me.Row01, 0, 0)
        Me.Row00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row00.Location = New System.Drawing.Point(0, 4)
        Me.Row00.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Row00.Name = "Row00"
        Me.Row00.RowCount = 3
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row00.Size = New System.Drawing.Size(579, 138)
        Me.Row00.TabIndex = 0
        '
        'Row12
        '
        Me.Row12.ColumnCount = 3
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row12.Controls.Add(Me.TxtAlmacenDestino, 0, 1)
        Me.Row12.Controls.Add(Me.CmdBuscaAlmacenDestino, 1, 1)
        Me.Row12.Controls.Add(Me.LblFPagoNombre, 2, 0)
        Me.Row12.Controls.Add(Me.TxtAlmacenDestinoNombre, 2, 1)
        Me.Row12.Controls.Add(Me.Label4, 0, 0)
        Me.Row12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row12.Location = New System.Drawing.Point(3, 88)
        Me.Row12.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row12.Name = "Row12"
        Me.Row12.RowCount = 1
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row12.Size = New System.Drawing.Size(573, 50)
        Me.Row12.TabIndex = 2
        '
        'CmdBuscaAlmacenDestino
        '
        Me.CmdBuscaAlmacenDestino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaAlmacenDestino.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaAlmacenDestino.Location = New System.Drawing.Point(81, 20)
        Me.CmdBuscaAlmacenDestino.Margin = New System.Windows.Forms.Padding(1, 2, 2, 3)
        Me.CmdBuscaAlmacenDestino.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaAlmacenDestino.Name = "CmdBuscaAlmacenDestino"
        Me.CmdBuscaAlmacenDestino.Size = New System.Drawing.Size(21, 21)
        Me.CmdBuscaAlmacenDestino.TabIndex = 2
        Me.CmdBuscaAlmacenDestino.TextBox = Me.TxtAlmacenDestino
        Me.MainToolTip.SetToolTip(Me.CmdBuscaAlmacenDestino, "Seleccione el Código de la Forma de Pago")
        '
        'LblFPagoNombre
        '
        Me.LblFPagoNombre.AutoSize = True
        Me.LblFPagoNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPagoNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPagoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPagoNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPagoNombre.Location = New System.Drawing.Point(107, 3)
        Me.LblFPagoNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFPagoNombre.Name = "LblFPagoNombre"
        Me.LblFPagoNombre.Size = New System.Drawing.Size(463, 15)
        Me.LblFPagoNombre.TabIndex = 3
        Me.LblFPagoNombre.Text = "Descripción del almacén destino"
        Me.LblFPagoNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Alm. Destino"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row11
        '
        Me.Row11.ColumnCount = 3
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row11.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row11.Controls.Add(Me.TxtAlmacenOrigen, 0, 1)
        Me.Row11.Controls.Add(Me.CmdBuscaAlmacenOrigen, 1, 1)
        Me.Row11.Controls.Add(Me.LblAlmacenNombre, 2, 0)
        Me.Row11.Controls.Add(Me.TxtAlmacenOrigenNombre, 2, 1)
        Me.Row11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row11.Location = New System.Drawing.Point(3, 44)
        Me.Row11.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row11.Name = "Row11"
        Me.Row11.RowCount = 2
        Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row11.Size = New System.Drawing.Size(573, 44)
        Me.Row11.TabIndex = 1
        '
        'LblAlmacen
        '
        Me.LblAlmacen.AutoSize = True
        Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacen.Location = New System.Drawing.Point(3, 3)
        Me.LblAlmacen.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblAlmacen.Name = "LblAlmacen"
        Me.LblAlmacen.Size = New System.Drawing.Size(74, 15)
        Me.LblAlmacen.TabIndex = 0
        Me.LblAlmacen.Text = "Alm. Origen"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaAlmacenOrigen
        '
        Me.CmdBuscaAlmacenOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaAlmacenOrigen.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaAlmacenOrigen.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaAlmacenOrigen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaAlmacenOrigen.Name = "CmdBuscaAlmacenOrigen"
        Me.CmdBuscaAlmacenOrigen.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaAlmacenOrigen.TabIndex = 2
        Me.CmdBuscaAlmacenOrigen.TextBox = Me.TxtAlmacenOrigen
        Me.MainToolTip.SetToolTip(Me.CmdBuscaAlmacenOrigen, "Seleccione el Código del Almacén")
        '
        'LblAlmacenNombre
        '
        Me.LblAlmacenNombre.AutoSize = True
        Me.LblAlmacenNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacenNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacenNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacenNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacenNombre.Location = New System.Drawing.Point(107, 3)
        Me.LblAlmacenNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblAlmacenNombre.Name = "LblAlmacenNombre"
        Me.LblAlmacenNombre.Size = New System.Drawing.Size(463, 15)
        Me.LblAlmacenNombre.TabIndex = 3
        Me.LblAlmacenNombre.Text = "Descripción del almacén origen"
        Me.LblAlmacenNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row01
        '
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblRef, 2, 0)
        Me.Row01.Controls.Add(Me.TxtRef, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(573, 44)
        Me.Row01.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(104, 15)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Codigo"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = False
        Me.IdTxt.AcceptsTab = False
        Me.IdTxt.AutoCompleteCustomSource = False
        Me.IdTxt.AutoCompleteMode = False
        Me.IdTxt.AutoCompleteSource = False
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = False
        Me.IdTxt.Location = New System.Drawing.Point(3, 21)
        Me.IdTxt.MaxLength = 10
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(104, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Número de movimiento")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(113, 3)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(104, 15)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(113, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(104, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha del movimiento")
        '
        'LblRef
        '
        Me.LblRef.AutoSize = True
        Me.LblRef.BackColor = System.Drawing.SystemColors.Control
        Me.LblRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRef.Location = New System.Drawing.Point(223, 3)
        Me.LblRef.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(347, 15)
        Me.LblRef.TabIndex = 4
        Me.LblRef.Text = "Referencia"
        Me.LblRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRef
        '
        Me.TxtRef.BackColor = System.Drawing.Color.Empty
        Me.TxtRef.DataBaseField = "Referencia"
        Me.TxtRef.DataBaseValue = ""
        Me.TxtRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRef.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRef.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRef.Location = New System.Drawing.Point(223, 21)
        Me.TxtRef.MaxLength = 100
        Me.TxtRef.Name = "TxtRef"
        Me.TxtRef.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRef.RelatedForm = Nothing
        Me.TxtRef.RelatedTable = Nothing
        Me.TxtRef.Size = New System.Drawing.Size(347, 20)
        Me.TxtRef.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtRef, "Referencia del Movimiento. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar este campo" & " para anotar una referencia sobre el movimiento.")
        '
        'TbcDatosTraspaso
        '
        Me.TbcDatosTraspaso.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.TbcDatosTraspaso.Controls.Add(Me.TbpDatosGenerales)
        Me.TbcDatosTraspaso.Controls.Add(Me.TbpDepositoCliente)
        Me.TbcDatosTraspaso.Controls.Add(Me.TbpDireccionEntrega)
        Me.TbcDatosTraspaso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbcDatosTraspaso.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TbcDatosTraspaso.ItemSize = New System.Drawing.Size(35, 70)
        Me.TbcDatosTraspaso.Location = New System.Drawing.Point(579, 0)
        Me.TbcDatosTraspaso.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.TbcDatosTraspaso.Multiline = True
        Me.TbcDatosTraspaso.Name = "TbcDatosTraspaso"
        Me.TbcDatosTraspaso.SelectedIndex = 0
        Me.TbcDatosTraspaso.Size = New System.Drawing.Size(576, 142)
        Me.TbcDatosTraspaso.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TbcDatosTraspaso.TabIndex = 1
        Me.TbcDatosTraspaso.TabStop = False
        '
        'TbpDatosGenerales
        '
        Me.TbpDatosGenerales.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosGenerales.Controls.Add(Me.Row04)
        Me.TbpDatosGenerales.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosGenerales.Name = "TbpDatosGenerales"
        Me.TbpDatosGenerales.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TbpDatosGenerales.Size = New System.Drawing.Size(498, 134)
        Me.TbpDatosGenerales.TabIndex = 0
        Me.TbpDatosGenerales.Text = "Datos Generales"
        '
        'Row04
        '
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Controls.Add(Me.TxtRevisor, 0, 5)
        Me.Row04.Controls.Add(Me.LblRevisor, 0, 4)
        Me.Row04.Controls.Add(Me.TxtCargador, 0, 3)
        Me.Row04.Controls.Add(Me.LblCargador, 0, 2)
        Me.Row04.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row04.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row04.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
        Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
        Me.Row04.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 0)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 6
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(492, 134)
        Me.Row04.TabIndex = 0
        '
        'TxtRevisor
        '
        Me.TxtRevisor.BackColor = System.Drawing.Color.Empty
        Me.Row04.SetColumnSpan(Me.TxtRevisor, 3)
        Me.TxtRevisor.DataBaseField = "QuienRevisa"
        Me.TxtRevisor.DataBaseValue = ""
        Me.TxtRevisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRevisor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRevisor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRevisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRevisor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRevisor.Location = New System.Drawing.Point(3, 109)
        Me.TxtRevisor.MaxLength = 40
        Me.TxtRevisor.Name = "TxtRevisor"
        Me.TxtRevisor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation10.FieldName = "Nombre"
        FieldRelation10.RelatedControl = Nothing
        Me.TxtRevisor.RelatedFields.Add(FieldRelation10)
        Me.TxtRevisor.RelatedForm = Nothing
        Me.TxtRevisor.RelatedTable = Nothing
        Me.TxtRevisor.Size = New System.Drawing.Size(486, 20)
        Me.TxtRevisor.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtRevisor, "Revisor del traspaso, quien revisa la operación")
        '
        'LblRevisor
        '
        Me.LblRevisor.AutoSize = True
        Me.LblRevisor.BackColor = System.Drawing.SystemColors.Control
        Me.Row04.SetColumnSpan(Me.LblRevisor, 3)
        Me.LblRevisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRevisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRevisor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRevisor.Location = New System.Drawing.Point(3, 91)
        Me.LblRevisor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRevisor.Name = "LblRevisor"
        Me.LblRevisor.Size = New System.Drawing.Size(486, 15)
        Me.LblRevisor.TabIndex = 7
        Me.LblRevisor.Text = "Revisado por..."
        Me.LblRevisor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblRevisor, "Quién revisado el traspaso")
        '
        'TxtCargador
        '
        Me.TxtCargador.BackColor = System.Drawing.Color.Empty
        Me.Row04.SetColumnSpan(Me.TxtCargador, 3)
        Me.TxtCargador.DataBaseField = "QuienCarga"
        Me.TxtCargador.DataBaseValue = ""
        Me.TxtCargador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCargador.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCargador.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCargador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCargador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCargador.Location = New System.Drawing.Point(3, 65)
        Me.TxtCargador.MaxLength = 40
        Me.TxtCargador.Name = "TxtCargador"
        Me.TxtCargador.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation11.FieldName = "Nombre"
        FieldRelation11.RelatedControl = Nothing
        Me.TxtCargador.RelatedFields.Add(FieldRelation11)
        Me.TxtCargador.RelatedForm = Nothing
        Me.TxtCargador.RelatedTable = Nothing
        Me.TxtCargador.Size = New System.Drawing.Size(486, 20)
        Me.TxtCargador.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtCargador, "Operario/a que carga el traspaso")
        '
        'LblCargador
        '
        Me.LblCargador.AutoSize = True
        Me.LblCargador.BackColor = System.Drawing.SystemColors.Control
        Me.Row04.SetColumnSpan(Me.LblCargador, 3)
        Me.LblCargador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCargador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCargador.Location = New System.Drawing.Point(3, 47)
        Me.LblCargador.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCargador.Name = "LblCargador"
        Me.LblCargador.Size = New System.Drawing.Size(486, 15)
        Me.LblCargador.TabIndex = 5
        Me.LblCargador.Text = "Cargado por..."
        Me.LblCargador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblCargador, "Quién ha hecho la carga del traspaso")
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(3, 3)
        Me.LblVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(74, 15)
        Me.LblVendedor.TabIndex = 0
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        FieldRelation12.FieldName = "Nombre"
        FieldRelation12.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation12)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor")
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaVendedor.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaVendedor.TabIndex = 2
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el Código de Vendedor")
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(107, 3)
        Me.LblNombreVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(382, 15)
        Me.LblNombreVendedor.TabIndex = 3
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpDepositoCliente
        '
        Me.TbpDepositoCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDepositoCliente.Controls.Add(Me.Row02)
        Me.TbpDepositoCliente.Location = New System.Drawing.Point(4, 4)
        Me.TbpDepositoCliente.Name = "TbpDepositoCliente"
        Me.TbpDepositoCliente.Size = New System.Drawing.Size(498, 134)
        Me.TbpDepositoCliente.TabIndex = 2
        Me.TbpDepositoCliente.Text = "Depósito en Cliente"
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row02.Controls.Add(Me.TxtTelfDelegacion, 3, 3)
        Me.Row02.Controls.Add(Me.LblTelfDelegacion, 3, 2)
        Me.Row02.Controls.Add(Me.TxtNombreDelegacion, 2, 3)
        Me.Row02.Controls.Add(Me.LblNombreDelegacion, 2, 2)
        Me.Row02.Controls.Add(Me.CmdBuscaDelegacion, 1, 3)
        Me.Row02.Controls.Add(Me.TxtDelegacion, 0, 3)
        Me.Row02.Controls.Add(Me.LblDelegacion, 0, 2)
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblClienteNombre, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Controls.Add(Me.LblTelfCliente, 3, 0)
        Me.Row02.Controls.Add(Me.TxtTelfCliente, 3, 1)
        Me.Row02.Controls.Add(Me.TxtTarifa, 0, 5)
        Me.Row02.Controls.Add(Me.LblTarifa, 0, 4)
        Me.Row02.Controls.Add(Me.CmdSearchTarifa, 1, 5)
        Me.Row02.Controls.Add(Me.TxtNombreTarifa, 2, 5)
        Me.Row02.Controls.Add(Me.LblNombreTarifa, 2, 4)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 0)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 6
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(498, 134)
        Me.Row02.TabIndex = 3
        '
        'LblTelfDelegacion
        '
        Me.LblTelfDelegacion.AutoSize = True
        Me.LblTelfDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfDelegacion.Location = New System.Drawing.Point(363, 46)
        Me.LblTelfDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfDelegacion.Name = "LblTelfDelegacion"
        Me.LblTelfDelegacion.Size = New System.Drawing.Size(132, 15)
        Me.LblTelfDelegacion.TabIndex = 12
        Me.LblTelfDelegacion.Text = "Teléfono"
        Me.LblTelfDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreDelegacion
        '
        Me.LblNombreDelegacion.AutoSize = True
        Me.LblNombreDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreDelegacion.Location = New System.Drawing.Point(107, 46)
        Me.LblNombreDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreDelegacion.Name = "LblNombreDelegacion"
        Me.LblNombreDelegacion.Size = New System.Drawing.Size(250, 15)
        Me.LblNombreDelegacion.TabIndex = 10
        Me.LblNombreDelegacion.Text = "Descripción"
        Me.LblNombreDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaDelegacion
        '
        Me.CmdBuscaDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaDelegacion.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaDelegacion.Location = New System.Drawing.Point(81, 64)
        Me.CmdBuscaDelegacion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaDelegacion.Name = "CmdBuscaDelegacion"
        Me.CmdBuscaDelegacion.Size = New System.Drawing.Size(21, 19)
        Me.CmdBuscaDelegacion.TabIndex = 9
        Me.CmdBuscaDelegacion.TextBox = Me.TxtDelegacion
        Me.MainToolTip.SetToolTip(Me.CmdBuscaDelegacion, "Seleccione el Código de Delegación")
        '
        'TxtDelegacion
        '
        Me.TxtDelegacion.AutoFill = True
        Me.TxtDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtDelegacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDelegacion.DataBaseField = "Delegacion"
        Me.TxtDelegacion.DataBaseValue = ""
        Me.TxtDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDelegacion.Location = New System.Drawing.Point(3, 64)
        Me.TxtDelegacion.MaxLength = 4
        Me.TxtDelegacion.Name = "TxtDelegacion"
        Me.TxtDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation13.FieldName = "Nombre"
        FieldRelation13.RelatedControl = Me.TxtNombreDelegacion
        FieldRelation14.FieldName = "Tlf"
        FieldRelation14.RelatedControl = Me.TxtTelfDelegacion
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation13)
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation14)
        Me.TxtDelegacion.RelatedForm = Nothing
        Me.TxtDelegacion.RelatedTable = Me.TDelegaciones
        Me.TxtDelegacion.Size = New System.Drawing.Size(74, 20)
        Me.TxtDelegacion.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtDelegacion, "Código de la Delegación")
        '
        'TDelegaciones
        '
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.QuickMaxRegisters = CType(30, Short)
        Me.TDelegaciones.TableName = "Delegaciones"
        '
        'LblDelegacion
        '
        Me.LblDelegacion.AutoSize = True
        Me.LblDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelegacion.Location = New System.Drawing.Point(3, 46)
        Me.LblDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDelegacion.Name = "LblDelegacion"
        Me.LblDelegacion.Size = New System.Drawing.Size(74, 15)
        Me.LblDelegacion.TabIndex = 7
        Me.LblDelegacion.Text = "Delegación"
        Me.LblDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 3)
        Me.LblCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(74, 15)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaCliente
        '
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 19)
        Me.CmdBuscaCliente.TabIndex = 2
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código del Cliente")
        '
        'LblClienteNombre
        '
        Me.LblClienteNombre.AutoSize = True
        Me.LblClienteNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblClienteNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblClienteNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClienteNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblClienteNombre.Location = New System.Drawing.Point(107, 3)
        Me.LblClienteNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblClienteNombre.Name = "LblClienteNombre"
        Me.LblClienteNombre.Size = New System.Drawing.Size(250, 15)
        Me.LblClienteNombre.TabIndex = 3
        Me.LblClienteNombre.Text = "Nombre Fiscal"
        Me.LblClienteNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelfCliente
        '
        Me.LblTelfCliente.AutoSize = True
        Me.LblTelfCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfCliente.Location = New System.Drawing.Point(363, 3)
        Me.LblTelfCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfCliente.Name = "LblTelfCliente"
        Me.LblTelfCliente.Size = New System.Drawing.Size(132, 15)
        Me.LblTelfCliente.TabIndex = 5
        Me.LblTelfCliente.Text = "Teléfono"
        Me.LblTelfCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 107)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation15.FieldName = "Nombre"
        FieldRelation15.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation15)
        Me.TxtTarifa.RelatedForm = Nothing
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(74, 20)
        Me.TxtTarifa.TabIndex = 15
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'LblTarifa
        '
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(3, 89)
        Me.LblTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(74, 15)
        Me.LblTarifa.TabIndex = 14
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTarifa
        '
        Me.CmdSearchTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTarifa.Image = My.Resources.Resources.Magnify
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(81, 107)
        Me.CmdSearchTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTarifa.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchTarifa.TabIndex = 16
        Me.CmdSearchTarifa.TextBox = Nothing
        '
        'LblNombreTarifa
        '
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(107, 89)
        Me.LblNombreTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(250, 15)
        Me.LblNombreTarifa.TabIndex = 17
        Me.LblNombreTarifa.Text = "Descripción"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpDireccionEntrega
        '
        Me.TbpDireccionEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDireccionEntrega.Controls.Add(Me.Row50)
        Me.TbpDireccionEntrega.Location = New System.Drawing.Point(4, 4)
        Me.TbpDireccionEntrega.Name = "TbpDireccionEntrega"
        Me.TbpDireccionEntrega.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TbpDireccionEntrega.Size = New System.Drawing.Size(498, 134)
        Me.TbpDireccionEntrega.TabIndex = 1
        Me.TbpDireccionEntrega.Text = "Dirección de entrega"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 1)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Controls.Add(Me.Row54, 0, 2)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(3, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 3
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row50.Size = New System.Drawing.Size(492, 134)
        Me.Row50.TabIndex = 1
        '
        'Row53
        '
        Me.Row53.ColumnCount = 3
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Controls.Add(Me.LblPaquetes, 0, 0)
        Me.Row53.Controls.Add(Me.TxtPaquetes, 0, 1)
        Me.Row53.Controls.Add(Me.LblPeso, 1, 0)
        Me.Row53.Controls.Add(Me.TxtPeso, 1, 1)
        Me.Row53.Controls.Add(Me.LblDomicilioEnvio, 2, 0)
        Me.Row53.Controls.Add(Me.TxtDomicilioEnvio, 2, 1)
        Me.Row53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row53.Location = New System.Drawing.Point(0, 44)
        Me.Row53.Margin = New System.Windows.Forms.Padding(0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 2
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(492, 44)
        Me.Row53.TabIndex = 2
        '
        'LblPaquetes
        '
        Me.LblPaquetes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaquetes.Location = New System.Drawing.Point(3, 3)
        Me.LblPaquetes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPaquetes.Name = "LblPaquetes"
        Me.LblPaquetes.Size = New System.Drawing.Size(74, 15)
        Me.LblPaquetes.TabIndex = 0
        Me.LblPaquetes.Text = "Paquetes"
        Me.LblPaquetes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPaquetes
        '
        Me.TxtPaquetes.BackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.DataBaseField = "Paquetes"
        Me.TxtPaquetes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.Decimals = CType(0, Byte)
        Me.TxtPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPaquetes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.Location = New System.Drawing.Point(3, 21)
        Me.TxtPaquetes.MaxLength = 3
        Me.TxtPaquetes.MaxRecommendedValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtPaquetes.Maxvalue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtPaquetes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.Name = "TxtPaquetes"
        Me.TxtPaquetes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Size = New System.Drawing.Size(74, 20)
        Me.TxtPaquetes.TabIndex = 1
        Me.TxtPaquetes.Text = "0"
        Me.TxtPaquetes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPaquetes.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 0}))
        '
        'LblPeso
        '
        Me.LblPeso.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeso.Location = New System.Drawing.Point(83, 3)
        Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeso.Name = "LblPeso"
        Me.LblPeso.Size = New System.Drawing.Size(94, 15)
        Me.LblPeso.TabIndex = 2
        Me.LblPeso.Text = "Peso"
        Me.LblPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPeso
        '
        Me.TxtPeso.BackColor = System.Drawing.Color.Empty
        Me.TxtPeso.DataBaseField = "Peso"
        Me.TxtPeso.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtPeso.Decimals = CType(3, Byte)
        Me.TxtPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPeso.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPeso.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPeso.Location = New System.Drawing.Point(83, 21)
        Me.TxtPeso.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Size = New System.Drawing.Size(94, 20)
        Me.TxtPeso.TabIndex = 3
        Me.TxtPeso.TabStop = False
        Me.TxtPeso.Text = "0,000"
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPeso.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 196608}))
        '
        'LblDomicilioEnvio
        '
        Me.LblDomicilioEnvio.AutoSize = True
        Me.LblDomicilioEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilioEnvio.Location = New System.Drawing.Point(183, 0)
        Me.LblDomicilioEnvio.Name = "LblDomicilioEnvio"
        Me.LblDomicilioEnvio.Size = New System.Drawing.Size(306, 18)
        Me.LblDomicilioEnvio.TabIndex = 4
        Me.LblDomicilioEnvio.Text = "Domicilio de envío"
        Me.LblDomicilioEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row51
        '
        Me.Row51.ColumnCount = 4
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row51.Controls.Add(Me.CmdSearchTransporte, 1, 1)
        Me.Row51.Controls.Add(Me.LblTransportista, 0, 0)
        Me.Row51.Controls.Add(Me.TxtTransportista, 0, 1)
        Me.Row51.Controls.Add(Me.TxtNombreTransporte, 2, 1)
        Me.Row51.Controls.Add(Me.LblNombreTransporte, 2, 0)
        Me.Row51.Controls.Add(Me.TxtTelfTransporte, 3, 1)
        Me.Row51.Controls.Add(Me.LblTelfTransporte, 3, 0)
        Me.Row51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row51.Location = New System.Drawing.Point(0, 0)
        Me.Row51.Margin = New System.Windows.Forms.Padding(0)
        Me.Row51.Name = "Row51"
        Me.Row51.RowCount = 2
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row51.Size = New System.Drawing.Size(492, 44)
        Me.Row51.TabIndex = 0
        '
        'CmdSearchTransporte
        '
        Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTransporte.Image = My.Resources.Resources.Magnify
        Me.CmdSearchTransporte.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchTransporte.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTransporte.Name = "CmdSearchTransporte"
        Me.CmdSearchTransporte.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchTransporte.TabIndex = 2
        Me.CmdSearchTransporte.TextBox = Me.TxtTransportista
        Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Seleccione el Código del Cliente")
        '
        'TxtTransportista
        '
        Me.TxtTransportista.AutoFill = True
        Me.TxtTransportista.BackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTransportista.DataBaseField = "Transporte"
        Me.TxtTransportista.DataBaseValue = ""
        Me.TxtTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTransportista.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTransportista.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTransportista.Location = New System.Drawing.Point(3, 21)
        Me.TxtTransportista.MaxLength = 6
        Me.TxtTransportista.Name = "TxtTransportista"
        Me.TxtTransportista.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation16.FieldName = "Nombre"
        FieldRelation16.RelatedControl = Me.TxtNombreTransporte
        FieldRelation17.FieldName = "Telfs"
        FieldRelation17.RelatedControl = Me.TxtTelfTransporte
        Me.TxtTransportista.RelatedFields.Add(FieldRelation16)
        Me.TxtTransportista.RelatedFields.Add(FieldRelation17)
        Me.TxtTransportista.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
        Me.TxtTransportista.RelatedTable = Me.TTransportistas
        Me.TxtTransportista.Size = New System.Drawing.Size(74, 20)
        Me.TxtTransportista.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTransportista, "Código del transportista que realiza el transporte")
        '
        'TTransportistas
        '
        Me.TTransportistas.MaxIdLenght = CType(6, Byte)
        Me.TTransportistas.QuickMaxRegisters = CType(30, Short)
        Me.TTransportistas.TableName = "Transportistas"
        '
        'LblTransportista
        '
        Me.LblTransportista.AutoSize = True
        Me.LblTransportista.BackColor = System.Drawing.SystemColors.Control
        Me.LblTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTransportista.Location = New System.Drawing.Point(3, 0)
        Me.LblTransportista.Name = "LblTransportista"
        Me.LblTransportista.Size = New System.Drawing.Size(74, 18)
        Me.LblTransportista.TabIndex = 0
        Me.LblTransportista.Text = "Transportista"
        Me.LblTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTransporte
        '
        Me.LblNombreTransporte.AutoSize = True
        Me.LblNombreTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTransporte.Location = New System.Drawing.Point(107, 0)
        Me.LblNombreTransporte.Name = "LblNombreTransporte"
        Me.LblNombreTransporte.Size = New System.Drawing.Size(246, 18)
        Me.LblNombreTransporte.TabIndex = 3
        Me.LblNombreTransporte.Text = "Nombre"
        Me.LblNombreTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelfTransporte
        '
        Me.LblTelfTransporte.AutoSize = True
        Me.LblTelfTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfTransporte.Location = New System.Drawing.Point(359, 0)
        Me.LblTelfTransporte.Name = "LblTelfTransporte"
        Me.LblTelfTransporte.Size = New System.Drawing.Size(130, 18)
        Me.LblTelfTransporte.TabIndex = 5
        Me.LblTelfTransporte.Text = "Teléfono"
        Me.LblTelfTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row54
        '
        Me.Row54.ColumnCount = 5
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row54.Controls.Add(Me.CmdSearchPoblacionEnvio, 1, 1)
        Me.Row54.Controls.Add(Me.LblCodPostalEnvio, 0, 0)
        Me.Row54.Controls.Add(Me.TxtCodPostalEnvio, 0, 1)
        Me.Row54.Controls.Add(Me.CmbPoblacionEnvio, 2, 1)
        Me.Row54.Controls.Add(Me.CmbProvinciaEnvio, 3, 1)
        Me.Row54.Controls.Add(Me.CmbPaisEnvio, 4, 1)
        Me.Row54.Controls.Add(Me.LblPoblacionEnvio, 2, 0)
        Me.Row54.Controls.Add(Me.LblProvinciaEnvio, 3, 0)
        Me.Row54.Controls.Add(Me.LblPaisEnvio, 4, 0)
        Me.Row54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row54.Location = New System.Drawing.Point(0, 88)
        Me.Row54.Margin = New System.Windows.Forms.Padding(0)
        Me.Row54.Name = "Row54"
        Me.Row54.RowCount = 2
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row54.Size = New System.Drawing.Size(492, 46)
        Me.Row54.TabIndex = 3
        '
        'CmdSearchPoblacionEnvio
        '
        Me.CmdSearchPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPoblacionEnvio.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPoblacionEnvio.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchPoblacionEnvio.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPoblacionEnvio.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdSearchPoblacionEnvio.Name = "CmdSearchPoblacionEnvio"
        Me.CmdSearchPoblacionEnvio.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchPoblacionEnvio.TabIndex = 2
        Me.CmdSearchPoblacionEnvio.TextBox = Nothing
        '
        'LblCodPostalEnvio
        '
        Me.LblCodPostalEnvio.AutoSize = True
        Me.LblCodPostalEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostalEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostalEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostalEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostalEnvio.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostalEnvio.Name = "LblCodPostalEnvio"
        Me.LblCodPostalEnvio.Size = New System.Drawing.Size(74, 18)
        Me.LblCodPostalEnvio.TabIndex = 0
        Me.LblCodPostalEnvio.Text = "Cod Postal"
        Me.LblCodPostalEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacionEnvio
        '
        Me.LblPoblacionEnvio.AutoSize = True
        Me.LblPoblacionEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacionEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacionEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacionEnvio.Location = New System.Drawing.Point(107, 0)
        Me.LblPoblacionEnvio.Name = "LblPoblacionEnvio"
        Me.LblPoblacionEnvio.Size = New System.Drawing.Size(149, 18)
        Me.LblPoblacionEnvio.TabIndex = 3
        Me.LblPoblacionEnvio.Text = "Población"
        Me.LblPoblacionEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvinciaEnvio
        '
        Me.LblProvinciaEnvio.AutoSize = True
        Me.LblProvinciaEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvinciaEnvio.Location = New System.Drawing.Point(262, 0)
        Me.LblProvinciaEnvio.Name = "LblProvinciaEnvio"
        Me.LblProvinciaEnvio.Size = New System.Drawing.Size(110, 18)
        Me.LblProvinciaEnvio.TabIndex = 5
        Me.LblProvinciaEnvio.Text = "Provincia"
        Me.LblProvinciaEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPaisEnvio
        '
        Me.LblPaisEnvio.AutoSize = True
        Me.LblPaisEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaisEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaisEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaisEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaisEnvio.Location = New System.Drawing.Point(378, 0)
        Me.LblPaisEnvio.Name = "LblPaisEnvio"
        Me.LblPaisEnvio.Size = New System.Drawing.Size(111, 18)
        Me.LblPaisEnvio.TabIndex = 7
        Me.LblPaisEnvio.Text = "País"
        Me.LblPaisEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.none
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClNombreArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacenOrigen)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacenOrigen)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacenDestino)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacenDestino)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClCaducidad)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacionOrigen)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacionDestino)
        Me.DgvArticulos.Columns.Add(Me.ClUds)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClCoste)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLTraspasosAlmacen
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.none
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(6, 145)
        Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.solid
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1146, 404)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas del movimiento")
        '
        'ClCoste
        '
        Me.ClCoste.ButtonImage = Nothing
        Me.ClCoste.ColumnTitle = "Coste PMP"
        Me.ClCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCoste.DataBaseField = "Coste"
        Me.ClCoste.Decimals = CType(6, Byte)
        Me.ClCoste.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.Font = Nothing
        Me.ClCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.FillWeight = CType(100, Byte)
        Me.ClCoste.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClCoste.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClCoste.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoste.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoste.Name = "ClCoste"
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.ShowButton = False
        Me.ClCoste.SummaryCell = DgvNumericCell4
        Me.ClCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.SummaryCellStyle.Font = Nothing
        Me.ClCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.ToolTipText = Nothing
        Me.ClCoste.Visible = False
        '
        'TLTraspasosAlmacen
        '
        Me.TLTraspasosAlmacen.MaxIdLenght = CType(10, Byte)
        Me.TLTraspasosAlmacen.QuickMaxRegisters = CType(30, Short)
        Me.TLTraspasosAlmacen.TableName = "LineasTraspasosAlmacen"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpTraspasoAlmacen)
        Me.MainTabControl.Controls.Add(Me.TbpObservaciones)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1172, 584)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.Controls.Add(Me.RtbObservaciones)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpObservaciones.Size = New System.Drawing.Size(1164, 558)
        Me.TbpObservaciones.TabIndex = 2
        Me.TbpObservaciones.Text = "Observaciones"
        Me.TbpObservaciones.UseVisualStyleBackColor = True
        '
        'RtbObservaciones
        '
        Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbObservaciones.ContextMenu = Nothing
        Me.RtbObservaciones.ContextMenuStrip = Nothing
        Me.RtbObservaciones.CustomColors = New Integer(-1) {}
        Me.RtbObservaciones.DataBaseField = "Observaciones"
        Me.RtbObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft" & _
            " Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.RtbObservaciones.Name = "RtbObservaciones"
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sa" & _
            "ns Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(1158, 552)
        Me.RtbObservaciones.TabIndex = 2
        Me.RtbObservaciones.TabStop = False
        '
        'TTraspasosAlmacen
        '
        Me.TTraspasosAlmacen.EnsureUpdate = True
        Me.TTraspasosAlmacen.MaxIdLenght = CType(10, Byte)
        Me.TTraspasosAlmacen.QuickMaxRegisters = CType(30, Short)
        Me.TTraspasosAlmacen.TableName = "TraspasosAlmacen"
        '
        'TAlbaranesCompra
        '
        Me.TAlbaranesCompra.MaxIdLenght = CType(10, Byte)
        Me.TAlbaranesCompra.QuickMaxRegisters = CType(30, Short)
        Me.TAlbaranesCompra.TableName = "AlbaranesCompra"
        '
        'FrmTraspasosAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1172, 615)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TTraspasosAlmacen
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.MinimumSize = New System.Drawing.Size(1047, 580)
        Me.Name = "FrmTraspasosAlmacen"
        Me.Text = "Traspasos de almacén"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpTraspasoAlmacen.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.Row00.ResumeLayout(False)
        Me.Row12.ResumeLayout(False)
        Me.Row12.PerformLayout()
        Me.Row11.ResumeLayout(False)
        Me.Row11.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.TbcDatosTraspaso.ResumeLayout(False)
        Me.TbpDatosGenerales.ResumeLayout(False)
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TbpDepositoCliente.ResumeLayout(False)
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.TbpDireccionEntrega.ResumeLayout(False)
        Me.Row50.ResumeLayout(False)
        Me.Row53.ResumeLayout(False)
        Me.Row53.PerformLayout()
        Me.Row51.ResumeLayout(False)
        Me.Row51.PerformLayout()
        Me.Row54.ResumeLayout(False)
        Me.Row54.PerformLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpObservaciones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
