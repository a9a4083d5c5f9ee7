Namespace Movimientos.Produccion
Partial Class FrmPartesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell9 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        TxtNombreCliente = New FENLEREN.Windows.BaseControls.TextBox()
        TxtNombreDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        TxtNombreCentro = New FENLEREN.Windows.BaseControls.TextBox()
        TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        TxtDescripcionArticulo = New FENLEREN.Windows.BaseControls.TextBox()
        TxtNombreVariante = New FENLEREN.Windows.BaseControls.TextBox()
        TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        TxtDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones()
        TxtObservacionesOrdenProduccion = New FENLEREN.Windows.BaseControls.TextBox()
        TxtCentro = New FENLEREN.Windows.BaseControls.TextBox()
        TCentrosTrabajo = New FENLEREN.Data.Maestros.Produccion.CentrosTrabajo()
        TxtArticulo = New FENLEREN.Windows.BaseControls.TextBox()
        TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        TxtVariante = New FENLEREN.Windows.BaseControls.TextBox()
        TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        CmbUndMedida = New FENLEREN.Windows.BaseControls.ComboBox()
        TxtNombreOperario = New FENLEREN.Windows.BaseControls.TextBox()
        TxtNombreMaquina = New FENLEREN.Windows.BaseControls.TextBox()
        TxtNumeroPedido = New FENLEREN.Windows.BaseControls.TextBox()
        ClSuDescripcionArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        ClSuDescripcionVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        ClSuDescripcionAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        ClCoDescripcionArticulos = New Pribeza.WinForms.DGVTextBoxColumn()
        ClCoDescripcionVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        ClCoDescripcionAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        MainTabControl = New System.Windows.Forms.TabControl()
        TbGeneral = New System.Windows.Forms.TabPage()
        MainTableLayout = New System.Windows.Forms.TableLayoutPanel()
        Row01 = New System.Windows.Forms.TableLayoutPanel()
        CmdSearchAlmacen = New Pribeza.WinForms.SearchButton()
        CmdSearchOrden = New Pribeza.WinForms.SearchButton()
        TxtOrdenProduccion = New FENLEREN.Windows.BaseControls.TextBox()
        TOrdenesProduccion = New FENLEREN.Data.Movimientos.Produccion.OrdenesProduccion()
        CmdBuscaCentro = New Pribeza.WinForms.SearchButton()
        TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        LblCodigo = New System.Windows.Forms.Label()
        TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        LblFecha = New System.Windows.Forms.Label()
        LblCentro = New System.Windows.Forms.Label()
        LblNombreCentro = New System.Windows.Forms.Label()
        LblOrdenProduccion = New System.Windows.Forms.Label()
        LblNumeroPedido = New System.Windows.Forms.Label()
        LblAlmacen = New System.Windows.Forms.Label()
        LblNombreAlmacen = New System.Windows.Forms.Label()
        GroupDatosOrdenProduccion = New System.Windows.Forms.GroupBox()
        Row02 = New System.Windows.Forms.TableLayoutPanel()
        LblCodCliente = New System.Windows.Forms.Label()
        LblNombreCliente = New System.Windows.Forms.Label()
        LblCodDelegacion = New System.Windows.Forms.Label()
        LblNombreDelegacion = New System.Windows.Forms.Label()
        LblObservacionesOrden = New System.Windows.Forms.Label()
        Row03 = New System.Windows.Forms.TableLayoutPanel()
        TxtHoraFinOp = New Pribeza.WinForms.HourBox()
        TxtFechaFinOp = New FENLEREN.Windows.BaseControls.DatePicker()
        TxtHoraIniOp = New Pribeza.WinForms.HourBox()
        TxtFechaIniOp = New FENLEREN.Windows.BaseControls.DatePicker()
        LblCosteHoraOperario = New System.Windows.Forms.Label()
        LblHorasOperario = New System.Windows.Forms.Label()
        LblFinOperario = New System.Windows.Forms.Label()
        LblInicioOperario = New System.Windows.Forms.Label()
        TxtCosteHoraOp = New FENLEREN.Windows.BaseControls.NumericTextBox()
        TxtTiempoOp = New FENLEREN.Windows.BaseControls.NumericTextBox()
        CmdSearchOperario = New Pribeza.WinForms.SearchButton()
        TxtOperario = New FENLEREN.Windows.BaseControls.TextBox()
        TOperarios = New FENLEREN.Data.Maestros.Otros.Operarios()
        LblOperario = New System.Windows.Forms.Label()
        LblNombreOperario = New System.Windows.Forms.Label()
        LblFechaIniOp = New System.Windows.Forms.Label()
        LblFechaFinOp = New System.Windows.Forms.Label()
        Row04 = New System.Windows.Forms.TableLayoutPanel()
        TxtHoraFinMaq = New Pribeza.WinForms.HourBox()
        TxtFechaFinMaq = New FENLEREN.Windows.BaseControls.DatePicker()
        TxtHoraIniMaq = New Pribeza.WinForms.HourBox()
        TxtFechaIniMaq = New FENLEREN.Windows.BaseControls.DatePicker()
        TxtCosteHoraMaq = New FENLEREN.Windows.BaseControls.NumericTextBox()
        LblCosteMaquina = New System.Windows.Forms.Label()
        TxtTiempoMaq = New FENLEREN.Windows.BaseControls.NumericTextBox()
        LblHorasMaquina = New System.Windows.Forms.Label()
        LblFinMaquina = New System.Windows.Forms.Label()
        LblInicioMaquina = New System.Windows.Forms.Label()
        CmdSearchMaquina = New Pribeza.WinForms.SearchButton()
        TxtMaquina = New FENLEREN.Windows.BaseControls.TextBox()
        TMaquinas = New FENLEREN.Data.Maestros.Produccion.Maquinas()
        LblMaquina = New System.Windows.Forms.Label()
        LblNombreMaquina = New System.Windows.Forms.Label()
        LblFechaIniMaq = New System.Windows.Forms.Label()
        LblFechaFinMaq = New System.Windows.Forms.Label()
        Row05 = New System.Windows.Forms.TableLayoutPanel()
        TxtRechazadas = New FENLEREN.Windows.BaseControls.NumericTextBox()
        LblRechazadas = New System.Windows.Forms.Label()
        TxtUnidades = New FENLEREN.Windows.BaseControls.NumericTextBox()
        LblUnidades = New System.Windows.Forms.Label()
        CmdSearchVariante = New Pribeza.WinForms.SearchButton()
        CmdArticulo = New Pribeza.WinForms.SearchButton()
        LblArticulo = New System.Windows.Forms.Label()
        LblLote = New System.Windows.Forms.Label()
        LblCaducidad = New System.Windows.Forms.Label()
        LblUbicacion = New System.Windows.Forms.Label()
        LblVariante = New System.Windows.Forms.Label()
        LblNombreVariante = New System.Windows.Forms.Label()
        LblUndMedida = New System.Windows.Forms.Label()
        LblDescripcion = New System.Windows.Forms.Label()
        TxtLote = New FENLEREN.Windows.BaseControls.TextBox()
        TxtCaducidad = New FENLEREN.Windows.BaseControls.DatePicker()
        TxtUbicacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Row06 = New System.Windows.Forms.TableLayoutPanel()
        TxtCosteNeto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        LblCosteNeto = New System.Windows.Forms.Label()
        LblObservaciones = New System.Windows.Forms.Label()
        TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        PnInvisibleDeApoyo = New System.Windows.Forms.Panel()
        TxtLinPedCliente = New FENLEREN.Windows.BaseControls.TextBox()
        TbConsumos = New System.Windows.Forms.TabPage()
        TbLConsumos = New System.Windows.Forms.TableLayoutPanel()
        DGVSubProductos = New FENLEREN.Windows.BaseControls.DataGridView()
        ClSuArticulos = New Pribeza.WinForms.DGVTextBoxColumn()
        TSUArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        ClSuVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        TSUVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        ClSuAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        TSUAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        ClSuUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        ClSuLote = New Pribeza.WinForms.DGVTextBoxColumn()
        ClSuCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
        ClSuUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        ClSuUnidades = New Pribeza.WinForms.DGVNumericColumn()
        ClSuCoste = New Pribeza.WinForms.DGVNumericColumn()
        ClSuTotal = New Pribeza.WinForms.DGVNumericColumn()
        TSubProductos = New FENLEREN.Data.Movimientos.Produccion.SubProductosProduccion()
        LblConsumos = New FENLEREN.Windows.BaseControls.DgvTitle()
        DGVConsumos = New FENLEREN.Windows.BaseControls.DataGridView()
        ClCoArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        TCOArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        ClCoVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        TCOVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        ClCoAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        TCOAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        ClCoUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        ClCoLote = New Pribeza.WinForms.DGVTextBoxColumn()
        ClCoCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
        ClCoUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        ClCoUnidades = New Pribeza.WinForms.DGVNumericColumn()
        ClCoCoste = New Pribeza.WinForms.DGVNumericColumn()
        ClCoTotal = New Pribeza.WinForms.DGVNumericColumn()
        ClCoOrden = New Pribeza.WinForms.DGVTextBoxColumn()
        TConsumos = New FENLEREN.Data.Movimientos.Produccion.ConsumosPartesProduccion()
        LblSubProductos = New FENLEREN.Windows.BaseControls.DgvTitle()
        TbDocumentos = New System.Windows.Forms.TabPage()
        DocumentControl = New FENLEREN.Windows.BaseControls.DocumentControl()
        TPartesProduccion = New FENLEREN.Data.Movimientos.Produccion.PartesProduccion()
        TCOUndMedidas = New FENLEREN.Data.Maestros.Articulos.UnidMedidas()
        TSUUndMedidas = New FENLEREN.Data.Maestros.Articulos.UnidMedidas()
        CType(ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        MainTabControl.SuspendLayout()
        TbGeneral.SuspendLayout()
        MainTableLayout.SuspendLayout()
        Row01.SuspendLayout()
        GroupDatosOrdenProduccion.SuspendLayout()
        Row02.SuspendLayout()
        Row03.SuspendLayout()
        Row04.SuspendLayout()
        Row05.SuspendLayout()
        Row06.SuspendLayout()
        PnInvisibleDeApoyo.SuspendLayout()
        TbConsumos.SuspendLayout()
        TbLConsumos.SuspendLayout()
        CType(DGVSubProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DGVConsumos, System.ComponentModel.ISupportInitialize).BeginInit()
        TbDocumentos.SuspendLayout()
        CType(DocumentControl, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'TxtNombreAlmacen
        '
        TxtNombreAlmacen.BackColor = System.Drawing.SystemColors.Control
        TxtNombreAlmacen.DataBaseField = Nothing
        TxtNombreAlmacen.DataBaseValue = ""
        TxtNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreAlmacen.FillCharacter = "0"c
        TxtNombreAlmacen.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreAlmacen.Location = New System.Drawing.Point(965, 21)
        TxtNombreAlmacen.Name = "TxtNombreAlmacen"
        TxtNombreAlmacen.ReadOnly = True
        TxtNombreAlmacen.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreAlmacen.RelatedForm = Nothing
        TxtNombreAlmacen.RelatedTable = Nothing
        TxtNombreAlmacen.Size = New System.Drawing.Size(181, 20)
        TxtNombreAlmacen.TabIndex = 18
        TxtNombreAlmacen.TabStop = False
        MainToolTip.SetToolTip(TxtNombreAlmacen, "Nombre del almacén")
        '
        'TxtNombreCliente
        '
        TxtNombreCliente.BackColor = System.Drawing.SystemColors.Control
        TxtNombreCliente.DataBaseField = Nothing
        TxtNombreCliente.DataBaseValue = ""
        TxtNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreCliente.FillCharacter = "0"c
        TxtNombreCliente.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreCliente.Location = New System.Drawing.Point(113, 21)
        TxtNombreCliente.Name = "TxtNombreCliente"
        TxtNombreCliente.ReadOnly = True
        TxtNombreCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreCliente.RelatedForm = Nothing
        TxtNombreCliente.RelatedTable = Nothing
        TxtNombreCliente.Size = New System.Drawing.Size(452, 20)
        TxtNombreCliente.TabIndex = 3
        TxtNombreCliente.TabStop = False
        MainToolTip.SetToolTip(TxtNombreCliente, "Nombre del cliente")
        '
        'TxtNombreDelegacion
        '
        TxtNombreDelegacion.BackColor = System.Drawing.SystemColors.Control
        TxtNombreDelegacion.DataBaseField = Nothing
        TxtNombreDelegacion.DataBaseValue = ""
        TxtNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreDelegacion.FillCharacter = "0"c
        TxtNombreDelegacion.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreDelegacion.Location = New System.Drawing.Point(681, 21)
        TxtNombreDelegacion.Name = "TxtNombreDelegacion"
        TxtNombreDelegacion.ReadOnly = True
        TxtNombreDelegacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreDelegacion.RelatedForm = Nothing
        TxtNombreDelegacion.RelatedTable = Nothing
        TxtNombreDelegacion.Size = New System.Drawing.Size(453, 20)
        TxtNombreDelegacion.TabIndex = 7
        TxtNombreDelegacion.TabStop = False
        MainToolTip.SetToolTip(TxtNombreDelegacion, "Nombre de la delegación")
        '
        'TxtNombreCentro
        '
        TxtNombreCentro.BackColor = System.Drawing.SystemColors.Control
        TxtNombreCentro.DataBaseField = Nothing
        TxtNombreCentro.DataBaseValue = ""
        TxtNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreCentro.FillCharacter = "0"c
        TxtNombreCentro.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreCentro.Location = New System.Drawing.Point(676, 21)
        TxtNombreCentro.Name = "TxtNombreCentro"
        TxtNombreCentro.ReadOnly = True
        TxtNombreCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreCentro.RelatedForm = Nothing
        TxtNombreCentro.RelatedTable = Nothing
        TxtNombreCentro.Size = New System.Drawing.Size(179, 20)
        TxtNombreCentro.TabIndex = 13
        TxtNombreCentro.TabStop = False
        MainToolTip.SetToolTip(TxtNombreCentro, "Nombre del centro de trabajo")
        '
        'TxtAlmacen
        '
        TxtAlmacen.AutoFill = True
        TxtAlmacen.BackColor = System.Drawing.SystemColors.Control
        TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtAlmacen.DataBaseField = "Almacen"
        TxtAlmacen.DataBaseValue = ""
        TxtAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        TxtAlmacen.FillCharacter = "0"c
        TxtAlmacen.FocusedBackColor = System.Drawing.Color.Azure
        TxtAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        TxtAlmacen.IsRequired = True
        TxtAlmacen.Location = New System.Drawing.Point(861, 21)
        TxtAlmacen.MaxLength = 2
        TxtAlmacen.Name = "TxtAlmacen"
        TxtAlmacen.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = TxtNombreAlmacen
        TxtAlmacen.RelatedFields.Add(FieldRelation1)
        TxtAlmacen.RelatedForm = GetType(Maestros.Articulos.FrmAlmacenes)
        TxtAlmacen.RelatedTable = TAlmacenes
        TxtAlmacen.Size = New System.Drawing.Size(74, 20)
        TxtAlmacen.TabIndex = 15
        MainToolTip.SetToolTip(TxtAlmacen, "Almacén en el que se realiza la fabricación")
        TAlmacenes.MaxIdLenght = CType(2, Byte)
        TAlmacenes.QuickMaxRegisters = CType(30, Short)
        TAlmacenes.TableName = "Almacenes"
        '
        'TxtDescripcionArticulo
        '
        TxtDescripcionArticulo.BackColor = System.Drawing.SystemColors.Control
        TxtDescripcionArticulo.DataBaseField = Nothing
        TxtDescripcionArticulo.DataBaseValue = ""
        TxtDescripcionArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        TxtDescripcionArticulo.FillCharacter = "0"c
        TxtDescripcionArticulo.FocusedBackColor = System.Drawing.Color.Azure
        TxtDescripcionArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtDescripcionArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        TxtDescripcionArticulo.Location = New System.Drawing.Point(137, 21)
        TxtDescripcionArticulo.Name = "TxtDescripcionArticulo"
        TxtDescripcionArticulo.ReadOnly = True
        TxtDescripcionArticulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtDescripcionArticulo.RelatedForm = Nothing
        TxtDescripcionArticulo.RelatedTable = Nothing
        TxtDescripcionArticulo.Size = New System.Drawing.Size(2, 20)
        TxtDescripcionArticulo.TabIndex = 4
        TxtDescripcionArticulo.TabStop = False
        MainToolTip.SetToolTip(TxtDescripcionArticulo, "Descripción del artículo")
        '
        'TxtNombreVariante
        '
        TxtNombreVariante.BackColor = System.Drawing.SystemColors.Control
        TxtNombreVariante.DataBaseField = Nothing
        TxtNombreVariante.DataBaseValue = ""
        TxtNombreVariante.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreVariante.FillCharacter = "0"c
        TxtNombreVariante.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreVariante.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreVariante.Location = New System.Drawing.Point(636, 21)
        TxtNombreVariante.MinimumSize = New System.Drawing.Size(154, 20)
        TxtNombreVariante.Name = "TxtNombreVariante"
        TxtNombreVariante.ReadOnly = True
        TxtNombreVariante.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreVariante.RelatedForm = Nothing
        TxtNombreVariante.RelatedTable = Nothing
        TxtNombreVariante.Size = New System.Drawing.Size(154, 20)
        TxtNombreVariante.TabIndex = 14
        TxtNombreVariante.TabStop = False
        MainToolTip.SetToolTip(TxtNombreVariante, "Nombre de variante")
        '
        'TxtCliente
        '
        TxtCliente.AutoFill = True
        TxtCliente.BackColor = System.Drawing.SystemColors.Control
        TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtCliente.DataBaseField = Nothing
        TxtCliente.DataBaseValue = ""
        TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        TxtCliente.FillCharacter = "0"c
        TxtCliente.FocusedBackColor = System.Drawing.Color.Azure
        TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        TxtCliente.Location = New System.Drawing.Point(3, 21)
        TxtCliente.MaxLength = 6
        TxtCliente.Name = "TxtCliente"
        TxtCliente.ReadOnly = True
        TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation3.FieldName = "NombreFiscal"
        FieldRelation3.RelatedControl = TxtNombreCliente
        TxtCliente.RelatedFields.Add(FieldRelation3)
        TxtCliente.RelatedForm = Nothing
        TxtCliente.RelatedTable = TClientes
        TxtCliente.Size = New System.Drawing.Size(104, 20)
        TxtCliente.TabIndex = 1
        TxtCliente.TabStop = False
        MainToolTip.SetToolTip(TxtCliente, "Código de cliente para el que se realiza la producción")
        TClientes.MaxIdLenght = CType(6, Byte)
        TClientes.QuickMaxRegisters = CType(30, Short)
        TClientes.TableName = "Clientes"
        '
        'TxtDelegacion
        '
        TxtDelegacion.AutoFill = True
        TxtDelegacion.BackColor = System.Drawing.SystemColors.Control
        TxtDelegacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtDelegacion.DataBaseField = Nothing
        TxtDelegacion.DataBaseValue = ""
        TxtDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        TxtDelegacion.FillCharacter = "0"c
        TxtDelegacion.FocusedBackColor = System.Drawing.Color.Azure
        TxtDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        TxtDelegacion.Location = New System.Drawing.Point(571, 21)
        TxtDelegacion.MaxLength = 4
        TxtDelegacion.Name = "TxtDelegacion"
        TxtDelegacion.ReadOnly = True
        TxtDelegacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = TxtNombreDelegacion
        TxtDelegacion.RelatedFields.Add(FieldRelation5)
        TxtDelegacion.RelatedForm = Nothing
        TxtDelegacion.RelatedTable = TDelegaciones
        TxtDelegacion.Size = New System.Drawing.Size(104, 20)
        TxtDelegacion.TabIndex = 5
        TxtDelegacion.TabStop = False
        MainToolTip.SetToolTip(TxtDelegacion, "Código de delegación para la que se realiza la producción")
        TDelegaciones.MaxIdLenght = CType(4, Byte)
        TDelegaciones.QuickMaxRegisters = CType(30, Short)
        TDelegaciones.TableName = "Delegaciones"
        '
        'TxtObservacionesOrdenProduccion
        '
        TxtObservacionesOrdenProduccion.BackColor = System.Drawing.SystemColors.Control
        Row02.SetColumnSpan(TxtObservacionesOrdenProduccion, 4)
        TxtObservacionesOrdenProduccion.DataBaseField = Nothing
        TxtObservacionesOrdenProduccion.DataBaseValue = ""
        TxtObservacionesOrdenProduccion.Dock = System.Windows.Forms.DockStyle.Fill
        TxtObservacionesOrdenProduccion.FillCharacter = "0"c
        TxtObservacionesOrdenProduccion.FocusedBackColor = System.Drawing.Color.Azure
        TxtObservacionesOrdenProduccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtObservacionesOrdenProduccion.ForeColor = System.Drawing.SystemColors.ControlText
        TxtObservacionesOrdenProduccion.Location = New System.Drawing.Point(3, 63)
        TxtObservacionesOrdenProduccion.Multiline = True
        TxtObservacionesOrdenProduccion.Name = "TxtObservacionesOrdenProduccion"
        TxtObservacionesOrdenProduccion.ReadOnly = True
        TxtObservacionesOrdenProduccion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtObservacionesOrdenProduccion.RelatedForm = Nothing
        TxtObservacionesOrdenProduccion.RelatedTable = Nothing
        TxtObservacionesOrdenProduccion.Size = New System.Drawing.Size(1131, 75)
        TxtObservacionesOrdenProduccion.TabIndex = 9
        TxtObservacionesOrdenProduccion.TabStop = False
        MainToolTip.SetToolTip(TxtObservacionesOrdenProduccion, "Observaciones de la orden de producción asociada")
        '
        'TxtCentro
        '
        TxtCentro.AutoFill = True
        TxtCentro.BackColor = System.Drawing.SystemColors.Control
        TxtCentro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtCentro.DataBaseField = "Centro"
        TxtCentro.DataBaseValue = ""
        TxtCentro.Dock = System.Windows.Forms.DockStyle.Fill
        TxtCentro.FillCharacter = "0"c
        TxtCentro.FocusedBackColor = System.Drawing.Color.Azure
        TxtCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtCentro.ForeColor = System.Drawing.SystemColors.ControlText
        TxtCentro.IsRequired = True
        TxtCentro.Location = New System.Drawing.Point(542, 21)
        TxtCentro.MaxLength = 4
        TxtCentro.Name = "TxtCentro"
        TxtCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation8.FieldName = "Nombre"
        FieldRelation8.RelatedControl = TxtNombreCentro
        FieldRelation9.FieldName = "AlmacenResultado"
        FieldRelation9.RelatedControl = TxtAlmacen
        TxtCentro.RelatedFields.Add(FieldRelation8)
        TxtCentro.RelatedFields.Add(FieldRelation9)
        TxtCentro.RelatedForm = GetType(Maestros.Produccion.FrmCentrosTrabajo)
        TxtCentro.RelatedTable = TCentrosTrabajo
        TxtCentro.Size = New System.Drawing.Size(104, 20)
        TxtCentro.TabIndex = 10
        MainToolTip.SetToolTip(TxtCentro, "Centro de trabajo en el que se realiza el parte")
        TCentrosTrabajo.MaxIdLenght = CType(4, Byte)
        TCentrosTrabajo.QuickMaxRegisters = CType(30, Short)
        TCentrosTrabajo.TableName = "CentrosTrabajo"
        '
        'TxtArticulo
        '
        TxtArticulo.BackColor = System.Drawing.SystemColors.Control
        TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtArticulo.DataBaseField = "Articulo"
        TxtArticulo.DataBaseValue = ""
        TxtArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        TxtArticulo.FillCharacter = "0"c
        TxtArticulo.FocusedBackColor = System.Drawing.Color.Azure
        TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        TxtArticulo.IsRequired = True
        TxtArticulo.Location = New System.Drawing.Point(3, 21)
        TxtArticulo.MaxLength = 0
        TxtArticulo.Name = "TxtArticulo"
        TxtArticulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation10.FieldName = "Nombre"
        FieldRelation10.RelatedControl = TxtDescripcionArticulo
        TxtArticulo.RelatedFields.Add(FieldRelation10)
        TxtArticulo.RelatedForm = GetType(Maestros.Articulos.FrmArticulos)
        TxtArticulo.RelatedTable = TArticulos
        TxtArticulo.Size = New System.Drawing.Size(104, 20)
        TxtArticulo.TabIndex = 1
        MainToolTip.SetToolTip(TxtArticulo, "Artículo que se va a producir")
        TArticulos.FixedLenght = False
        TArticulos.MaxIdLenght = CType(0, Byte)
        TArticulos.QuickMaxRegisters = CType(30, Short)
        TArticulos.TableName = "Articulos"
        '
        'TxtVariante
        '
        TxtVariante.AutoFill = True
        TxtVariante.BackColor = System.Drawing.SystemColors.Control
        TxtVariante.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtVariante.DataBaseField = "Variante"
        TxtVariante.DataBaseValue = ""
        TxtVariante.Dock = System.Windows.Forms.DockStyle.Fill
        TxtVariante.FillCharacter = "0"c
        TxtVariante.FocusedBackColor = System.Drawing.Color.Azure
        TxtVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtVariante.ForeColor = System.Drawing.SystemColors.ControlText
        TxtVariante.Location = New System.Drawing.Point(502, 21)
        TxtVariante.MaxLength = 4
        TxtVariante.MinimumSize = New System.Drawing.Size(104, 20)
        TxtVariante.Name = "TxtVariante"
        TxtVariante.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation11.FieldName = "Nombre"
        FieldRelation11.RelatedControl = TxtNombreVariante
        TxtVariante.RelatedFields.Add(FieldRelation11)
        TxtVariante.RelatedForm = Nothing
        TxtVariante.RelatedTable = TVariantes
        TxtVariante.Size = New System.Drawing.Size(104, 20)
        TxtVariante.TabIndex = 11
        MainToolTip.SetToolTip(TxtVariante, "Variante que se va a fabricar")
        TVariantes.MaxIdLenght = CType(4, Byte)
        TVariantes.QuickMaxRegisters = CType(30, Short)
        TVariantes.TableName = "Variantes"
        '
        'CmbUndMedida
        '
        CmbUndMedida.BackColor = System.Drawing.Color.Empty
        CmbUndMedida.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
        CmbUndMedida.DataBaseField = "UndMedida"
        CmbUndMedida.DataBaseValue = ""
        CmbUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
        CmbUndMedida.FocusedBackColor = System.Drawing.Color.Azure
        CmbUndMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        CmbUndMedida.ForeColor = System.Drawing.SystemColors.ControlText
        CmbUndMedida.Location = New System.Drawing.Point(796, 21)
        CmbUndMedida.MaxLength = 2
        CmbUndMedida.MinimumSize = New System.Drawing.Size(160, 0)
        CmbUndMedida.Name = "CmbUndMedida"
        CmbUndMedida.RelatedForm = Nothing
        CmbUndMedida.Size = New System.Drawing.Size(160, 21)
        CmbUndMedida.TabIndex = 16
        MainToolTip.SetToolTip(CmbUndMedida, "Unidad de medida del artículo fabricado")
        '
        'TxtNombreOperario
        '
        TxtNombreOperario.BackColor = System.Drawing.SystemColors.Control
        TxtNombreOperario.DataBaseField = Nothing
        TxtNombreOperario.DataBaseValue = ""
        TxtNombreOperario.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreOperario.FillCharacter = "0"c
        TxtNombreOperario.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreOperario.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreOperario.Location = New System.Drawing.Point(137, 21)
        TxtNombreOperario.Name = "TxtNombreOperario"
        TxtNombreOperario.ReadOnly = True
        TxtNombreOperario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreOperario.RelatedForm = Nothing
        TxtNombreOperario.RelatedTable = Nothing
        TxtNombreOperario.Size = New System.Drawing.Size(419, 20)
        TxtNombreOperario.TabIndex = 4
        TxtNombreOperario.TabStop = False
        MainToolTip.SetToolTip(TxtNombreOperario, "Nombre de Operario")
        '
        'TxtNombreMaquina
        '
        TxtNombreMaquina.BackColor = System.Drawing.SystemColors.Control
        TxtNombreMaquina.DataBaseField = Nothing
        TxtNombreMaquina.DataBaseValue = ""
        TxtNombreMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNombreMaquina.FillCharacter = "0"c
        TxtNombreMaquina.FocusedBackColor = System.Drawing.Color.Azure
        TxtNombreMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNombreMaquina.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNombreMaquina.Location = New System.Drawing.Point(137, 21)
        TxtNombreMaquina.Name = "TxtNombreMaquina"
        TxtNombreMaquina.ReadOnly = True
        TxtNombreMaquina.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNombreMaquina.RelatedForm = Nothing
        TxtNombreMaquina.RelatedTable = Nothing
        TxtNombreMaquina.Size = New System.Drawing.Size(419, 20)
        TxtNombreMaquina.TabIndex = 4
        TxtNombreMaquina.TabStop = False
        MainToolTip.SetToolTip(TxtNombreMaquina, "Nombre de la máquina")
        '
        'TxtNumeroPedido
        '
        TxtNumeroPedido.BackColor = System.Drawing.SystemColors.Control
        TxtNumeroPedido.DataBaseField = Nothing
        TxtNumeroPedido.DataBaseValue = ""
        TxtNumeroPedido.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNumeroPedido.FillCharacter = "0"c
        TxtNumeroPedido.FocusedBackColor = System.Drawing.Color.Azure
        TxtNumeroPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TxtNumeroPedido.ForeColor = System.Drawing.SystemColors.ControlText
        TxtNumeroPedido.Location = New System.Drawing.Point(357, 21)
        TxtNumeroPedido.Name = "TxtNumeroPedido"
        TxtNumeroPedido.ReadOnly = True
        TxtNumeroPedido.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtNumeroPedido.RelatedForm = Nothing
        TxtNumeroPedido.RelatedTable = Nothing
        TxtNumeroPedido.Size = New System.Drawing.Size(179, 20)
        TxtNumeroPedido.TabIndex = 8
        TxtNumeroPedido.TabStop = False
        MainToolTip.SetToolTip(TxtNumeroPedido, "Número de pedido asociado a la orden de producción asociada al parte de producción")
        '
        'ClSuDescripcionArticulo
        '
        ClSuDescripcionArticulo.AutoFill = True
        ClSuDescripcionArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        ClSuDescripcionArticulo.ButtonImage = Nothing
        ClSuDescripcionArticulo.ColumnTitle = "Descripción Artículo"
        ClSuDescripcionArticulo.DataBaseField = Nothing
        ClSuDescripcionArticulo.DataTable = Nothing
        ClSuDescripcionArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuDescripcionArticulo.DefaultCellStyle.Font = Nothing
        ClSuDescripcionArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuDescripcionArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuDescripcionArticulo.FillWeight = CType(100, Byte)
        ClSuDescripcionArticulo.Name = "ClSuDescripcionArticulo"
        ClSuDescripcionArticulo.PasswordChar = CChar("")
        ClSuDescripcionArticulo.ReadOnly = True
        ClSuDescripcionArticulo.RelatedForm = Nothing
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = CChar("")
        DGVTextBoxCell5.ShowButton = False
        ClSuDescripcionArticulo.SummaryCell = DGVTextBoxCell5
        ClSuDescripcionArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuDescripcionArticulo.SummaryCellStyle.Font = Nothing
        ClSuDescripcionArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuDescripcionArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuDescripcionArticulo.ToolTipText = "Descripción del artículo"
        ClSuDescripcionArticulo.Width = 262
        '
        'ClSuDescripcionVariante
        '
        ClSuDescripcionVariante.ButtonImage = Nothing
        ClSuDescripcionVariante.ColumnTitle = "Descripción Variante"
        ClSuDescripcionVariante.DataBaseField = Nothing
        ClSuDescripcionVariante.DataTable = Nothing
        ClSuDescripcionVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuDescripcionVariante.DefaultCellStyle.Font = Nothing
        ClSuDescripcionVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuDescripcionVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuDescripcionVariante.FillWeight = CType(150, Byte)
        ClSuDescripcionVariante.Name = "ClSuDescripcionVariante"
        ClSuDescripcionVariante.PasswordChar = CChar("")
        ClSuDescripcionVariante.ReadOnly = True
        ClSuDescripcionVariante.RelatedForm = Nothing
        DGVTextBoxCell9.DataTable = Nothing
        DGVTextBoxCell9.DataValue = ""
        DGVTextBoxCell9.PasswordChar = CChar("")
        DGVTextBoxCell9.ShowButton = False
        ClSuDescripcionVariante.SummaryCell = DGVTextBoxCell9
        ClSuDescripcionVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuDescripcionVariante.SummaryCellStyle.Font = Nothing
        ClSuDescripcionVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuDescripcionVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuDescripcionVariante.ToolTipText = "Descripción de la variante"
        ClSuDescripcionVariante.Width = 115
        '
        'ClSuDescripcionAlmacen
        '
        ClSuDescripcionAlmacen.ButtonImage = Nothing
        ClSuDescripcionAlmacen.ColumnTitle = "Nombre Alm"
        ClSuDescripcionAlmacen.DataBaseField = Nothing
        ClSuDescripcionAlmacen.DataTable = Nothing
        ClSuDescripcionAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuDescripcionAlmacen.DefaultCellStyle.Font = Nothing
        ClSuDescripcionAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuDescripcionAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuDescripcionAlmacen.FillWeight = CType(100, Byte)
        ClSuDescripcionAlmacen.Name = "ClSuDescripcionAlmacen"
        ClSuDescripcionAlmacen.PasswordChar = CChar("")
        ClSuDescripcionAlmacen.ReadOnly = True
        ClSuDescripcionAlmacen.RelatedForm = Nothing
        DGVTextBoxCell13.DataTable = Nothing
        DGVTextBoxCell13.DataValue = ""
        DGVTextBoxCell13.PasswordChar = CChar("")
        DGVTextBoxCell13.ShowButton = False
        ClSuDescripcionAlmacen.SummaryCell = DGVTextBoxCell13
        ClSuDescripcionAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuDescripcionAlmacen.SummaryCellStyle.Font = Nothing
        ClSuDescripcionAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuDescripcionAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuDescripcionAlmacen.ToolTipText = "Descripción del Almacén"
        '
        'ClCoDescripcionArticulos
        '
        ClCoDescripcionArticulos.AutoFill = True
        ClCoDescripcionArticulos.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        ClCoDescripcionArticulos.ButtonImage = Nothing
        ClCoDescripcionArticulos.ColumnTitle = "Descripción Artículo"
        ClCoDescripcionArticulos.DataBaseField = Nothing
        ClCoDescripcionArticulos.DataTable = Nothing
        ClCoDescripcionArticulos.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClCoDescripcionArticulos.DefaultCellStyle.Font = Nothing
        ClCoDescripcionArticulos.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClCoDescripcionArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClCoDescripcionArticulos.FillWeight = CType(100, Byte)
        ClCoDescripcionArticulos.Name = "ClCoDescripcionArticulos"
        ClCoDescripcionArticulos.PasswordChar = CChar("")
        ClCoDescripcionArticulos.ReadOnly = True
        ClCoDescripcionArticulos.RelatedForm = Nothing
        DGVTextBoxCell7.DataTable = Nothing
        DGVTextBoxCell7.DataValue = ""
        DGVTextBoxCell7.PasswordChar = CChar("")
        DGVTextBoxCell7.ShowButton = False
        ClCoDescripcionArticulos.SummaryCell = DGVTextBoxCell7
        ClCoDescripcionArticulos.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClCoDescripcionArticulos.SummaryCellStyle.Font = Nothing
        ClCoDescripcionArticulos.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClCoDescripcionArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClCoDescripcionArticulos.ToolTipText = "Descripción del artículo"
        ClCoDescripcionArticulos.Width = 62
        '
        'ClCoDescripcionVariante
        '
        ClCoDescripcionVariante.ButtonImage = Nothing
        ClCoDescripcionVariante.ColumnTitle = "Descripción Variante"
        ClCoDescripcionVariante.DataBaseField = Nothing
        ClCoDescripcionVariante.DataTable = Nothing
        ClCoDescripcionVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClCoDescripcionVariante.DefaultCellStyle.Font = Nothing
        ClCoDescripcionVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClCoDescripcionVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClCoDescripcionVariante.FillWeight = CType(150, Byte)
        ClCoDescripcionVariante.Name = "ClCoDescripcionVariante"
        ClCoDescripcionVariante.PasswordChar = CChar("")
        ClCoDescripcionVariante.ReadOnly = True
        ClCoDescripcionVariante.RelatedForm = Nothing
        DGVTextBoxCell11.DataTable = Nothing
        DGVTextBoxCell11.DataValue = ""
        DGVTextBoxCell11.PasswordChar = CChar("")
        DGVTextBoxCell11.ShowButton = False
        ClCoDescripcionVariante.SummaryCell = DGVTextBoxCell11
        ClCoDescripcionVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClCoDescripcionVariante.SummaryCellStyle.Font = Nothing
        ClCoDescripcionVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClCoDescripcionVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClCoDescripcionVariante.ToolTipText = "Descripción de la variante"
        ClCoDescripcionVariante.Width = 115
        '
        'ClCoDescripcionAlmacen
        '
        ClCoDescripcionAlmacen.ButtonImage = Nothing
        ClCoDescripcionAlmacen.ColumnTitle = "Nombre Alm"
        ClCoDescripcionAlmacen.DataBaseField = Nothing
        ClCoDescripcionAlmacen.DataTable = Nothing
        ClCoDescripcionAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClCoDescripcionAlmacen.DefaultCellStyle.Font = Nothing
        ClCoDescripcionAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClCoDescripcionAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClCoDescripcionAlmacen.FillWeight = CType(100, Byte)
        ClCoDescripcionAlmacen.Name = "ClCoDescripcionAlmacen"
        ClCoDescripcionAlmacen.PasswordChar = CChar("")
        ClCoDescripcionAlmacen.ReadOnly = True
        ClCoDescripcionAlmacen.RelatedForm = Nothing
        DGVTextBoxCell15.DataTable = Nothing
        DGVTextBoxCell15.DataValue = ""
        DGVTextBoxCell15.PasswordChar = CChar("")
        DGVTextBoxCell15.ShowButton = False
        ClCoDescripcionAlmacen.SummaryCell = DGVTextBoxCell15
        ClCoDescripcionAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClCoDescripcionAlmacen.SummaryCellStyle.Font = Nothing
        ClCoDescripcionAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClCoDescripcionAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClCoDescripcionAlmacen.ToolTipText = "Descripción del Almacén"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
End Namespace
