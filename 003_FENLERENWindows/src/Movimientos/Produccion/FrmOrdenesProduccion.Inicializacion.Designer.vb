Namespace Movimientos.Produccion
Partial Class FrmOrdenesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation23 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation24 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation25 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenesProduccion))
        Me.TxtDescripcionArticulo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDescripcionVariante = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtRefPedido = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmResultado = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmMateriaPrima = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmSubProducto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmReciclaje = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmConsumibles = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDescripcionFormula = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtArticulo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.TxtVariante = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.CmbUndMedida = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNumPedido = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPedidosCliente = New FENLEREN.Data.Movimientos.Almacen.PedidosCliente()
        Me.TxtNombreDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCentro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtAlmRes = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmRes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtAlmMatPrim = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmMatPrim = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtAlmSubProd = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmSubProd = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtAlmRec = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmRec = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtAlmCons = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmCons = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.ClDescripcionArticulos = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDescripcionVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDescripcionAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtFormula = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFormulasEscandallo = New FENLEREN.Data.Maestros.Produccion.FormulasEscandallo()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.TOrdenesProduccion = New FENLEREN.Data.Movimientos.Produccion.OrdenesProduccion()
        Me.TConsumosEstimadosProduccion = New FENLEREN.Data.Movimientos.Produccion.ConsumosEstimadosProduccion()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbGeneral = New System.Windows.Forms.TabPage()
        Me.MainTableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New System.Windows.Forms.Label()
        Me.LblFechaAlta = New System.Windows.Forms.Label()
        Me.LblFechaEntrega = New System.Windows.Forms.Label()
        Me.LblFechaCierre = New System.Windows.Forms.Label()
        Me.LblLineaPedido = New System.Windows.Forms.Label()
        Me.LblNumPedido = New System.Windows.Forms.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtFechaAlta = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaEntrega = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaCierre = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtLineaPedido = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TLinPedidosCliente = New FENLEREN.Data.Movimientos.Almacen.LPedidosCliente()
        Me.LblRefPedido = New System.Windows.Forms.Label()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreDelegacion = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaDelegacion = New Pribeza.WinForms.SearchButton()
        Me.TxtDelegacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones()
        Me.LblDelegacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton()
        Me.LblClienteNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.Row4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCentro = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCentro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCentros = New FENLEREN.Data.Maestros.Produccion.CentrosTrabajo()
        Me.CmbBuscarCentro = New Pribeza.WinForms.SearchButton()
        Me.LblNombreCentro = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmResultado = New System.Windows.Forms.Label()
        Me.LblNombreAlmMatPrima = New System.Windows.Forms.Label()
        Me.LblNombreAlmSubProducto = New System.Windows.Forms.Label()
        Me.LblNombreAlmReciclaje = New System.Windows.Forms.Label()
        Me.LblNombreAlmConsumibles = New System.Windows.Forms.Label()
        Me.Row5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUndMedida = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripcionVariante = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscarVariante = New Pribeza.WinForms.SearchButton()
        Me.LblVariante = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripcionFormula = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscarFormula = New Pribeza.WinForms.SearchButton()
        Me.LblArticulo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripcionArticulo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFormula = New FENLEREN.Windows.BaseControls.Label()
        Me.Row6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUnidades = New System.Windows.Forms.Label()
        Me.LblFabricadas = New System.Windows.Forms.Label()
        Me.LblRechazadas = New System.Windows.Forms.Label()
        Me.TxtUnidades = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtFabricadas = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtRechazadas = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.DgvTitleEstimacionConsumo = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvTitleObservaciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DGVConsumosEstimados = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClArticulos = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulosConsumo = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVariantesConsumo = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TAlmacenesConsumo = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClUnidades = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClConsumidas = New Pribeza.WinForms.DGVNumericColumn()
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TbDocumentos = New System.Windows.Forms.TabPage()
        Me.DocumentControl = New FENLEREN.Windows.BaseControls.DocumentControl()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsCloneOrden = New System.Windows.Forms.ToolStripButton()
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripDropDownButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbGeneral.SuspendLayout()
        Me.MainTableLayout.SuspendLayout()
        Me.Row1.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row4.SuspendLayout()
        Me.Row5.SuspendLayout()
        Me.Row6.SuspendLayout()
        CType(Me.DGVConsumosEstimados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbDocumentos.SuspendLayout()
        CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtDescripcionArticulo
        '
        Me.TxtDescripcionArticulo.BackColor = System.Drawing.Color.Empty
        Me.Row5.SetColumnSpan(Me.TxtDescripcionArticulo, 2)
        Me.TxtDescripcionArticulo.DataBaseField = Nothing
        Me.TxtDescripcionArticulo.DataBaseValue = ""
        Me.TxtDescripcionArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcionArticulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcionArticulo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcionArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcionArticulo.Location = New System.Drawing.Point(417, 21)
        Me.TxtDescripcionArticulo.Name = "TxtDescripcionArticulo"
        Me.TxtDescripcionArticulo.ReadOnly = True
        Me.TxtDescripcionArticulo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Nothing
        Me.TxtDescripcionArticulo.RelatedFields.Add(FieldRelation1)
        Me.TxtDescripcionArticulo.RelatedForm = Nothing
        Me.TxtDescripcionArticulo.RelatedTable = Nothing
        Me.TxtDescripcionArticulo.Size = New System.Drawing.Size(248, 20)
        Me.TxtDescripcionArticulo.TabIndex = 8
        Me.TxtDescripcionArticulo.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcionArticulo, "Descripción del artículo")
        '
        'TxtDescripcionVariante
        '
        Me.TxtDescripcionVariante.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionVariante.DataBaseField = Nothing
        Me.TxtDescripcionVariante.DataBaseValue = ""
        Me.TxtDescripcionVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcionVariante.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcionVariante.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcionVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcionVariante.Location = New System.Drawing.Point(775, 21)
        Me.TxtDescripcionVariante.Name = "TxtDescripcionVariante"
        Me.TxtDescripcionVariante.ReadOnly = True
        Me.TxtDescripcionVariante.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Nothing
        Me.TxtDescripcionVariante.RelatedFields.Add(FieldRelation2)
        Me.TxtDescripcionVariante.RelatedForm = Nothing
        Me.TxtDescripcionVariante.RelatedTable = Nothing
        Me.TxtDescripcionVariante.Size = New System.Drawing.Size(224, 20)
        Me.TxtDescripcionVariante.TabIndex = 13
        Me.TxtDescripcionVariante.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcionVariante, "Descripción de la Variante")
        '
        'TxtRefPedido
        '
        Me.TxtRefPedido.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRefPedido.DataBaseField = Nothing
        Me.TxtRefPedido.DataBaseValue = ""
        Me.TxtRefPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRefPedido.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRefPedido.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRefPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRefPedido.Location = New System.Drawing.Point(743, 21)
        Me.TxtRefPedido.Name = "TxtRefPedido"
        Me.TxtRefPedido.ReadOnly = True
        Me.TxtRefPedido.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRefPedido.RelatedForm = Nothing
        Me.TxtRefPedido.RelatedTable = Nothing
        Me.TxtRefPedido.Size = New System.Drawing.Size(365, 20)
        Me.TxtRefPedido.TabIndex = 13
        Me.TxtRefPedido.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtRefPedido, "Referencia del pedido asociado a esta orden de producción")
        '
        'TxtNombreAlmResultado
        '
        Me.TxtNombreAlmResultado.BackColor = System.Drawing.SystemColors.Control
        Me.Row4.SetColumnSpan(Me.TxtNombreAlmResultado, 2)
        Me.TxtNombreAlmResultado.DataBaseField = Nothing
        Me.TxtNombreAlmResultado.DataBaseValue = ""
        Me.TxtNombreAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmResultado.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmResultado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmResultado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmResultado.Location = New System.Drawing.Point(314, 21)
        Me.TxtNombreAlmResultado.Name = "TxtNombreAlmResultado"
        Me.TxtNombreAlmResultado.ReadOnly = True
        Me.TxtNombreAlmResultado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmResultado.RelatedForm = Nothing
        Me.TxtNombreAlmResultado.RelatedTable = Nothing
        Me.TxtNombreAlmResultado.Size = New System.Drawing.Size(154, 20)
        Me.TxtNombreAlmResultado.TabIndex = 6
        Me.TxtNombreAlmResultado.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmResultado, "Almacén donde irán a parar las unidades resultantes de la orden de producción")
        '
        'TxtNombreAlmMateriaPrima
        '
        Me.TxtNombreAlmMateriaPrima.BackColor = System.Drawing.SystemColors.Control
        Me.Row4.SetColumnSpan(Me.TxtNombreAlmMateriaPrima, 2)
        Me.TxtNombreAlmMateriaPrima.DataBaseField = Nothing
        Me.TxtNombreAlmMateriaPrima.DataBaseValue = ""
        Me.TxtNombreAlmMateriaPrima.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmMateriaPrima.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmMateriaPrima.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmMateriaPrima.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmMateriaPrima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmMateriaPrima.Location = New System.Drawing.Point(474, 21)
        Me.TxtNombreAlmMateriaPrima.Name = "TxtNombreAlmMateriaPrima"
        Me.TxtNombreAlmMateriaPrima.ReadOnly = True
        Me.TxtNombreAlmMateriaPrima.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmMateriaPrima.RelatedForm = Nothing
        Me.TxtNombreAlmMateriaPrima.RelatedTable = Nothing
        Me.TxtNombreAlmMateriaPrima.Size = New System.Drawing.Size(154, 20)
        Me.TxtNombreAlmMateriaPrima.TabIndex = 8
        Me.TxtNombreAlmMateriaPrima.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmMateriaPrima, "Almacén del que se consumen las materias primas de la orden de producción")
        '
        'TxtNombreAlmSubProducto
        '
        Me.TxtNombreAlmSubProducto.BackColor = System.Drawing.SystemColors.Control
        Me.Row4.SetColumnSpan(Me.TxtNombreAlmSubProducto, 2)
        Me.TxtNombreAlmSubProducto.DataBaseField = Nothing
        Me.TxtNombreAlmSubProducto.DataBaseValue = ""
        Me.TxtNombreAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmSubProducto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmSubProducto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmSubProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmSubProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmSubProducto.Location = New System.Drawing.Point(634, 21)
        Me.TxtNombreAlmSubProducto.Name = "TxtNombreAlmSubProducto"
        Me.TxtNombreAlmSubProducto.ReadOnly = True
        Me.TxtNombreAlmSubProducto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmSubProducto.RelatedForm = Nothing
        Me.TxtNombreAlmSubProducto.RelatedTable = Nothing
        Me.TxtNombreAlmSubProducto.Size = New System.Drawing.Size(154, 20)
        Me.TxtNombreAlmSubProducto.TabIndex = 10
        Me.TxtNombreAlmSubProducto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmSubProducto, "Almacén donde irán a parar los subproductos resultantes de la orden de producción" & _
        "")
        '
        'TxtNombreAlmReciclaje
        '
        Me.TxtNombreAlmReciclaje.BackColor = System.Drawing.SystemColors.Control
        Me.Row4.SetColumnSpan(Me.TxtNombreAlmReciclaje, 2)
        Me.TxtNombreAlmReciclaje.DataBaseField = Nothing
        Me.TxtNombreAlmReciclaje.DataBaseValue = ""
        Me.TxtNombreAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmReciclaje.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmReciclaje.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmReciclaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmReciclaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmReciclaje.Location = New System.Drawing.Point(794, 21)
        Me.TxtNombreAlmReciclaje.Name = "TxtNombreAlmReciclaje"
        Me.TxtNombreAlmReciclaje.ReadOnly = True
        Me.TxtNombreAlmReciclaje.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmReciclaje.RelatedForm = Nothing
        Me.TxtNombreAlmReciclaje.RelatedTable = Nothing
        Me.TxtNombreAlmReciclaje.Size = New System.Drawing.Size(154, 20)
        Me.TxtNombreAlmReciclaje.TabIndex = 12
        Me.TxtNombreAlmReciclaje.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmReciclaje, "Almacén donde irán a parar las unidades recicladas de la orden de producción")
        '
        'TxtNombreAlmConsumibles
        '
        Me.TxtNombreAlmConsumibles.BackColor = System.Drawing.SystemColors.Control
        Me.Row4.SetColumnSpan(Me.TxtNombreAlmConsumibles, 2)
        Me.TxtNombreAlmConsumibles.DataBaseField = Nothing
        Me.TxtNombreAlmConsumibles.DataBaseValue = ""
        Me.TxtNombreAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmConsumibles.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmConsumibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmConsumibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmConsumibles.Location = New System.Drawing.Point(954, 21)
        Me.TxtNombreAlmConsumibles.Name = "TxtNombreAlmConsumibles"
        Me.TxtNombreAlmConsumibles.ReadOnly = True
        Me.TxtNombreAlmConsumibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmConsumibles.RelatedForm = Nothing
        Me.TxtNombreAlmConsumibles.RelatedTable = Nothing
        Me.TxtNombreAlmConsumibles.Size = New System.Drawing.Size(154, 20)
        Me.TxtNombreAlmConsumibles.TabIndex = 14
        Me.TxtNombreAlmConsumibles.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmConsumibles, "Almacén del que se consumen los consumibles de la orden de producción")
        '
        'TxtDescripcionFormula
        '
        Me.TxtDescripcionFormula.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionFormula.DataBaseField = Nothing
        Me.TxtDescripcionFormula.DataBaseValue = ""
        Me.TxtDescripcionFormula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcionFormula.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcionFormula.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcionFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcionFormula.Location = New System.Drawing.Point(107, 21)
        Me.TxtDescripcionFormula.Name = "TxtDescripcionFormula"
        Me.TxtDescripcionFormula.ReadOnly = True
        Me.TxtDescripcionFormula.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Nothing
        Me.TxtDescripcionFormula.RelatedFields.Add(FieldRelation3)
        Me.TxtDescripcionFormula.RelatedForm = Nothing
        Me.TxtDescripcionFormula.RelatedTable = Nothing
        Me.TxtDescripcionFormula.Size = New System.Drawing.Size(224, 20)
        Me.TxtDescripcionFormula.TabIndex = 4
        Me.TxtDescripcionFormula.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcionFormula, "Descripción de la Formula")
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.Empty
        Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArticulo.DataBaseField = "Articulo"
        Me.TxtArticulo.DataBaseValue = ""
        Me.TxtArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtArticulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtArticulo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtArticulo.IsRequired = True
        Me.TxtArticulo.Location = New System.Drawing.Point(337, 21)
        Me.TxtArticulo.MaxLength = 0
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.ReadOnly = True
        Me.TxtArticulo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtDescripcionArticulo
        Me.TxtArticulo.RelatedFields.Add(FieldRelation4)
        Me.TxtArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.TxtArticulo.RelatedTable = Me.TArticulos
        Me.TxtArticulo.Size = New System.Drawing.Size(74, 20)
        Me.TxtArticulo.TabIndex = 6
        Me.TxtArticulo.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtArticulo, "Artículo que se produce en esta orden de fabricación")
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'TxtVariante
        '
        Me.TxtVariante.AutoFill = True
        Me.TxtVariante.BackColor = System.Drawing.Color.Empty
        Me.TxtVariante.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVariante.DataBaseField = "Variante"
        Me.TxtVariante.DataBaseValue = ""
        Me.TxtVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVariante.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVariante.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVariante.Location = New System.Drawing.Point(671, 21)
        Me.TxtVariante.MaxLength = 4
        Me.TxtVariante.Name = "TxtVariante"
        Me.TxtVariante.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtDescripcionVariante
        Me.TxtVariante.RelatedFields.Add(FieldRelation5)
        Me.TxtVariante.RelatedForm = Nothing
        Me.TxtVariante.RelatedTable = Me.TVariantes
        Me.TxtVariante.Size = New System.Drawing.Size(74, 20)
        Me.TxtVariante.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtVariante, "Variante que se va a fabricar")
        '
        'TVariantes
        '
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        '
        'CmbUndMedida
        '
        Me.CmbUndMedida.BackColor = System.Drawing.Color.Empty
        Me.CmbUndMedida.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
        Me.CmbUndMedida.DataBaseField = "UndMedida"
        Me.CmbUndMedida.DataBaseValue = ""
        Me.CmbUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbUndMedida.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUndMedida.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbUndMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbUndMedida.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbUndMedida.FormattingEnabled = True
        Me.CmbUndMedida.Location = New System.Drawing.Point(1005, 21)
        Me.CmbUndMedida.Name = "CmbUndMedida"
        Me.CmbUndMedida.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmUnidMedidas)
        Me.CmbUndMedida.Size = New System.Drawing.Size(103, 21)
        Me.CmbUndMedida.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.CmbUndMedida, "Unidad de Medida que se va a fabricar")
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
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(445, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Cliente")
        '
        'TxtNumPedido
        '
        Me.TxtNumPedido.AutoFill = True
        Me.TxtNumPedido.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumPedido.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumPedido.DataBaseField = Nothing
        Me.TxtNumPedido.DataBaseValue = ""
        Me.TxtNumPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNumPedido.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumPedido.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNumPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumPedido.Location = New System.Drawing.Point(593, 21)
        Me.TxtNumPedido.MaxLength = 10
        Me.TxtNumPedido.Name = "TxtNumPedido"
        Me.TxtNumPedido.ReadOnly = True
        Me.TxtNumPedido.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation6.FieldName = "Referencia"
        FieldRelation6.RelatedControl = Me.TxtRefPedido
        Me.TxtNumPedido.RelatedFields.Add(FieldRelation6)
        Me.TxtNumPedido.RelatedForm = Nothing
        Me.TxtNumPedido.RelatedTable = Me.TPedidosCliente
        Me.TxtNumPedido.Size = New System.Drawing.Size(144, 20)
        Me.TxtNumPedido.TabIndex = 11
        Me.TxtNumPedido.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNumPedido, "Nº de pedido asociado a esta orden de producción")
        '
        'TPedidosCliente
        '
        Me.TPedidosCliente.ClTelefonos = ""
        Me.TPedidosCliente.MaxIdLenght = CType(10, Byte)
        Me.TPedidosCliente.Presupuesto = ""
        Me.TPedidosCliente.QuickMaxRegisters = CType(30, Short)
        Me.TPedidosCliente.TableName = "PedidosCliente"
        Me.TPedidosCliente.Tarifa = ""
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
        Me.TxtNombreDelegacion.Location = New System.Drawing.Point(662, 21)
        Me.TxtNombreDelegacion.Name = "TxtNombreDelegacion"
        Me.TxtNombreDelegacion.ReadOnly = True
        Me.TxtNombreDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreDelegacion.RelatedForm = Nothing
        Me.TxtNombreDelegacion.RelatedTable = Nothing
        Me.TxtNombreDelegacion.Size = New System.Drawing.Size(446, 20)
        Me.TxtNombreDelegacion.TabIndex = 9
        Me.TxtNombreDelegacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreDelegacion, "Descripción de la Delegación")
        '
        'TxtNombreCentro
        '
        Me.TxtNombreCentro.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCentro.DataBaseField = Nothing
        Me.TxtNombreCentro.DataBaseValue = ""
        Me.TxtNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCentro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCentro.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCentro.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreCentro.Name = "TxtNombreCentro"
        Me.TxtNombreCentro.ReadOnly = True
        Me.TxtNombreCentro.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation7.FieldName = "Nombre"
        FieldRelation7.RelatedControl = Nothing
        Me.TxtNombreCentro.RelatedFields.Add(FieldRelation7)
        Me.TxtNombreCentro.RelatedForm = Nothing
        Me.TxtNombreCentro.RelatedTable = Nothing
        Me.TxtNombreCentro.Size = New System.Drawing.Size(201, 20)
        Me.TxtNombreCentro.TabIndex = 4
        Me.TxtNombreCentro.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCentro, "Descripción del centro")
        '
        'TxtAlmRes
        '
        Me.TxtAlmRes.AutoFill = True
        Me.TxtAlmRes.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmRes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmRes.DataBaseField = Nothing
        Me.TxtAlmRes.DataBaseValue = ""
        Me.TxtAlmRes.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmRes.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmRes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmRes.Location = New System.Drawing.Point(1114, 3)
        Me.TxtAlmRes.MaxLength = 2
        Me.TxtAlmRes.Name = "TxtAlmRes"
        Me.TxtAlmRes.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation8.FieldName = "Nombre"
        FieldRelation8.RelatedControl = Me.TxtNombreAlmResultado
        Me.TxtAlmRes.RelatedFields.Add(FieldRelation8)
        Me.TxtAlmRes.RelatedForm = Nothing
        Me.TxtAlmRes.RelatedTable = Me.TAlmRes
        Me.TxtAlmRes.Size = New System.Drawing.Size(1, 20)
        Me.TxtAlmRes.TabIndex = 15
        Me.TxtAlmRes.Visible = False
        '
        'TAlmRes
        '
        Me.TAlmRes.MaxIdLenght = CType(2, Byte)
        Me.TAlmRes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmRes.TableName = "Almacenes"
        '
        'TxtAlmMatPrim
        '
        Me.TxtAlmMatPrim.AutoFill = True
        Me.TxtAlmMatPrim.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmMatPrim.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmMatPrim.DataBaseField = Nothing
        Me.TxtAlmMatPrim.DataBaseValue = ""
        Me.TxtAlmMatPrim.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmMatPrim.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmMatPrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmMatPrim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmMatPrim.Location = New System.Drawing.Point(1114, 3)
        Me.TxtAlmMatPrim.MaxLength = 2
        Me.TxtAlmMatPrim.Name = "TxtAlmMatPrim"
        Me.TxtAlmMatPrim.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation9.FieldName = "Nombre"
        FieldRelation9.RelatedControl = Me.TxtNombreAlmMateriaPrima
        Me.TxtAlmMatPrim.RelatedFields.Add(FieldRelation9)
        Me.TxtAlmMatPrim.RelatedForm = Nothing
        Me.TxtAlmMatPrim.RelatedTable = Me.TAlmMatPrim
        Me.TxtAlmMatPrim.Size = New System.Drawing.Size(1, 20)
        Me.TxtAlmMatPrim.TabIndex = 17
        Me.TxtAlmMatPrim.Visible = False
        '
        'TAlmMatPrim
        '
        Me.TAlmMatPrim.MaxIdLenght = CType(2, Byte)
        Me.TAlmMatPrim.QuickMaxRegisters = CType(30, Short)
        Me.TAlmMatPrim.TableName = "Almacenes"
        '
        'TxtAlmSubProd
        '
        Me.TxtAlmSubProd.AutoFill = True
        Me.TxtAlmSubProd.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmSubProd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmSubProd.DataBaseField = Nothing
        Me.TxtAlmSubProd.DataBaseValue = ""
        Me.TxtAlmSubProd.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmSubProd.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmSubProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmSubProd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmSubProd.Location = New System.Drawing.Point(1114, 3)
        Me.TxtAlmSubProd.MaxLength = 2
        Me.TxtAlmSubProd.Name = "TxtAlmSubProd"
        Me.TxtAlmSubProd.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation10.FieldName = "Nombre"
        FieldRelation10.RelatedControl = Me.TxtNombreAlmSubProducto
        Me.TxtAlmSubProd.RelatedFields.Add(FieldRelation10)
        Me.TxtAlmSubProd.RelatedForm = Nothing
        Me.TxtAlmSubProd.RelatedTable = Me.TAlmSubProd
        Me.TxtAlmSubProd.Size = New System.Drawing.Size(1, 20)
        Me.TxtAlmSubProd.TabIndex = 16
        Me.TxtAlmSubProd.Visible = False
        '
        'TAlmSubProd
        '
        Me.TAlmSubProd.MaxIdLenght = CType(2, Byte)
        Me.TAlmSubProd.QuickMaxRegisters = CType(30, Short)
        Me.TAlmSubProd.TableName = "Almacenes"
        '
        'TxtAlmRec
        '
        Me.TxtAlmRec.AutoFill = True
        Me.TxtAlmRec.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmRec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmRec.DataBaseField = Nothing
        Me.TxtAlmRec.DataBaseValue = ""
        Me.TxtAlmRec.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmRec.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmRec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmRec.Location = New System.Drawing.Point(1114, 3)
        Me.TxtAlmRec.MaxLength = 2
        Me.TxtAlmRec.Name = "TxtAlmRec"
        Me.TxtAlmRec.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation11.FieldName = "Nombre"
        FieldRelation11.RelatedControl = Me.TxtNombreAlmReciclaje
        Me.TxtAlmRec.RelatedFields.Add(FieldRelation11)
        Me.TxtAlmRec.RelatedForm = Nothing
        Me.TxtAlmRec.RelatedTable = Me.TAlmRec
        Me.TxtAlmRec.Size = New System.Drawing.Size(1, 20)
        Me.TxtAlmRec.TabIndex = 18
        Me.TxtAlmRec.Visible = False
        '
        'TAlmRec
        '
        Me.TAlmRec.MaxIdLenght = CType(2, Byte)
        Me.TAlmRec.QuickMaxRegisters = CType(30, Short)
        Me.TAlmRec.TableName = "Almacenes"
        '
        'TxtAlmCons
        '
        Me.TxtAlmCons.AutoFill = True
        Me.TxtAlmCons.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmCons.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmCons.DataBaseField = Nothing
        Me.TxtAlmCons.DataBaseValue = ""
        Me.TxtAlmCons.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmCons.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmCons.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmCons.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmCons.Location = New System.Drawing.Point(1114, 3)
        Me.TxtAlmCons.MaxLength = 2
        Me.TxtAlmCons.Name = "TxtAlmCons"
        Me.TxtAlmCons.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation12.FieldName = "Nombre"
        FieldRelation12.RelatedControl = Me.TxtNombreAlmConsumibles
        Me.TxtAlmCons.RelatedFields.Add(FieldRelation12)
        Me.TxtAlmCons.RelatedForm = Nothing
        Me.TxtAlmCons.RelatedTable = Me.TAlmCons
        Me.TxtAlmCons.Size = New System.Drawing.Size(1, 20)
        Me.TxtAlmCons.TabIndex = 19
        Me.TxtAlmCons.Visible = False
        '
        'TAlmCons
        '
        Me.TAlmCons.MaxIdLenght = CType(2, Byte)
        Me.TAlmCons.QuickMaxRegisters = CType(30, Short)
        Me.TAlmCons.TableName = "Almacenes"
        '
        'ClDescripcionArticulos
        '
        Me.ClDescripcionArticulos.AutoFill = True
        Me.ClDescripcionArticulos.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClDescripcionArticulos.ButtonImage = Nothing
        Me.ClDescripcionArticulos.ColumnTitle = "Descripción Artículo"
        Me.ClDescripcionArticulos.DataBaseField = Nothing
        Me.ClDescripcionArticulos.DataTable = Nothing
        Me.ClDescripcionArticulos.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcionArticulos.DefaultCellStyle.Font = Nothing
        Me.ClDescripcionArticulos.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcionArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcionArticulos.FillWeight = CType(100, Byte)
        Me.ClDescripcionArticulos.Name = "ClDescripcionArticulos"
        Me.ClDescripcionArticulos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcionArticulos.ReadOnly = True
        Me.ClDescripcionArticulos.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClDescripcionArticulos.SummaryCell = DGVTextBoxCell1
        Me.ClDescripcionArticulos.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcionArticulos.SummaryCellStyle.Font = Nothing
        Me.ClDescripcionArticulos.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcionArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcionArticulos.ToolTipText = "Descripción del artículo"
        Me.ClDescripcionArticulos.Width = 164
        '
        'ClDescripcionVariante
        '
        Me.ClDescripcionVariante.ButtonImage = Nothing
        Me.ClDescripcionVariante.ColumnTitle = "Descripción Variante"
        Me.ClDescripcionVariante.DataBaseField = Nothing
        Me.ClDescripcionVariante.DataTable = Nothing
        Me.ClDescripcionVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcionVariante.DefaultCellStyle.Font = Nothing
        Me.ClDescripcionVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcionVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcionVariante.FillWeight = CType(150, Byte)
        Me.ClDescripcionVariante.Name = "ClDescripcionVariante"
        Me.ClDescripcionVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcionVariante.ReadOnly = True
        Me.ClDescripcionVariante.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClDescripcionVariante.SummaryCell = DGVTextBoxCell2
        Me.ClDescripcionVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcionVariante.SummaryCellStyle.Font = Nothing
        Me.ClDescripcionVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcionVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcionVariante.ToolTipText = "Descripción de la variante"
        Me.ClDescripcionVariante.Width = 115
        '
        'ClDescripcionAlmacen
        '
        Me.ClDescripcionAlmacen.ButtonImage = Nothing
        Me.ClDescripcionAlmacen.ColumnTitle = "Nombre Alm"
        Me.ClDescripcionAlmacen.DataBaseField = Nothing
        Me.ClDescripcionAlmacen.DataTable = Nothing
        Me.ClDescripcionAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcionAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClDescripcionAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcionAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcionAlmacen.FillWeight = CType(100, Byte)
        Me.ClDescripcionAlmacen.Name = "ClDescripcionAlmacen"
        Me.ClDescripcionAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcionAlmacen.ReadOnly = True
        Me.ClDescripcionAlmacen.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClDescripcionAlmacen.SummaryCell = DGVTextBoxCell3
        Me.ClDescripcionAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcionAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClDescripcionAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcionAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcionAlmacen.ToolTipText = "Descripción del almacén"
        '
        'TxtFormula
        '
        Me.TxtFormula.AutoFill = True
        Me.TxtFormula.BackColor = System.Drawing.Color.Empty
        Me.TxtFormula.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFormula.DataBaseField = "Formula"
        Me.TxtFormula.DataBaseValue = ""
        Me.TxtFormula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFormula.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFormula.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFormula.IsRequired = True
        Me.TxtFormula.Location = New System.Drawing.Point(3, 21)
        Me.TxtFormula.MaxLength = 6
        Me.TxtFormula.Name = "TxtFormula"
        Me.TxtFormula.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation13.FieldName = "Nombre"
        FieldRelation13.RelatedControl = Me.TxtDescripcionFormula
        FieldRelation14.FieldName = "Articulo"
        FieldRelation14.RelatedControl = Me.TxtArticulo
        FieldRelation15.FieldName = "Variante"
        FieldRelation15.RelatedControl = Me.TxtVariante
        FieldRelation16.FieldName = "UndMedida"
        FieldRelation16.RelatedControl = Me.CmbUndMedida
        Me.TxtFormula.RelatedFields.Add(FieldRelation13)
        Me.TxtFormula.RelatedFields.Add(FieldRelation14)
        Me.TxtFormula.RelatedFields.Add(FieldRelation15)
        Me.TxtFormula.RelatedFields.Add(FieldRelation16)
        Me.TxtFormula.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmFormulasEscandallo)
        Me.TxtFormula.RelatedTable = Me.TFormulasEscandallo
        Me.TxtFormula.Size = New System.Drawing.Size(74, 20)
        Me.TxtFormula.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFormula, "Fórmula de escandallo que se utiliza en esta orden de fabricación")
        '
        'TFormulasEscandallo
        '
        Me.TFormulasEscandallo.MaxIdLenght = CType(6, Byte)
        Me.TFormulasEscandallo.QuickMaxRegisters = CType(30, Short)
        Me.TFormulasEscandallo.TableName = "FormulasEscandallo"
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
        FieldRelation17.FieldName = "NombreFiscal"
        FieldRelation17.RelatedControl = Me.TxtNombreFiscal
        Me.TxtCliente.RelatedFields.Add(FieldRelation17)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'TOrdenesProduccion
        '
        Me.TOrdenesProduccion.EnsureUpdate = True
        Me.TOrdenesProduccion.MaxIdLenght = CType(10, Byte)
        Me.TOrdenesProduccion.QuickMaxRegisters = CType(30, Short)
        Me.TOrdenesProduccion.TableName = "OrdenesProduccion"
        '
        'TConsumosEstimadosProduccion
        '
        Me.TConsumosEstimadosProduccion.MaxIdLenght = CType(10, Byte)
        Me.TConsumosEstimadosProduccion.QuickMaxRegisters = CType(30, Short)
        Me.TConsumosEstimadosProduccion.TableName = "ConsumosEstimadosProduccion"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbGeneral)
        Me.MainTabControl.Controls.Add(Me.TbDocumentos)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 56)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1131, 510)
        Me.MainTabControl.TabIndex = 1
        '
        'TbGeneral
        '
        Me.TbGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.TbGeneral.Controls.Add(Me.MainTableLayout)
        Me.TbGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TbGeneral.Name = "TbGeneral"
        Me.TbGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TbGeneral.Size = New System.Drawing.Size(1123, 484)
        Me.TbGeneral.TabIndex = 0
        Me.TbGeneral.Text = "General"
        '
        'MainTableLayout
        '
        Me.MainTableLayout.BackColor = System.Drawing.SystemColors.Control
        Me.MainTableLayout.ColumnCount = 1
        Me.MainTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayout.Controls.Add(Me.Row1, 0, 0)
        Me.MainTableLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainTableLayout.Controls.Add(Me.Row4, 0, 2)
        Me.MainTableLayout.Controls.Add(Me.Row5, 0, 3)
        Me.MainTableLayout.Controls.Add(Me.Row6, 0, 4)
        Me.MainTableLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainTableLayout.Name = "MainTableLayout"
        Me.MainTableLayout.RowCount = 5
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainTableLayout.Size = New System.Drawing.Size(1117, 478)
        Me.MainTableLayout.TabIndex = 0
        '
        'Row1
        '
        Me.Row1.ColumnCount = 7
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row1.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row1.Controls.Add(Me.LblFechaAlta, 1, 0)
        Me.Row1.Controls.Add(Me.LblFechaEntrega, 2, 0)
        Me.Row1.Controls.Add(Me.LblFechaCierre, 3, 0)
        Me.Row1.Controls.Add(Me.LblLineaPedido, 4, 0)
        Me.Row1.Controls.Add(Me.LblNumPedido, 5, 0)
        Me.Row1.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row1.Controls.Add(Me.TxtFechaAlta, 1, 1)
        Me.Row1.Controls.Add(Me.TxtFechaEntrega, 2, 1)
        Me.Row1.Controls.Add(Me.TxtFechaCierre, 3, 1)
        Me.Row1.Controls.Add(Me.TxtLineaPedido, 4, 1)
        Me.Row1.Controls.Add(Me.LblRefPedido, 6, 0)
        Me.Row1.Controls.Add(Me.TxtNumPedido, 5, 1)
        Me.Row1.Controls.Add(Me.TxtRefPedido, 6, 1)
        Me.Row1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row1.Location = New System.Drawing.Point(3, 0)
        Me.Row1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row1.Name = "Row1"
        Me.Row1.RowCount = 2
        Me.Row1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row1.Size = New System.Drawing.Size(1111, 44)
        Me.Row1.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Location = New System.Drawing.Point(3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(104, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaAlta
        '
        Me.LblFechaAlta.AutoSize = True
        Me.LblFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaAlta.Location = New System.Drawing.Point(113, 0)
        Me.LblFechaAlta.Name = "LblFechaAlta"
        Me.LblFechaAlta.Size = New System.Drawing.Size(104, 18)
        Me.LblFechaAlta.TabIndex = 2
        Me.LblFechaAlta.Text = "Fecha Alta"
        Me.LblFechaAlta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaEntrega
        '
        Me.LblFechaEntrega.AutoSize = True
        Me.LblFechaEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaEntrega.Location = New System.Drawing.Point(223, 0)
        Me.LblFechaEntrega.Name = "LblFechaEntrega"
        Me.LblFechaEntrega.Size = New System.Drawing.Size(104, 18)
        Me.LblFechaEntrega.TabIndex = 4
        Me.LblFechaEntrega.Text = "Fecha Entrega"
        Me.LblFechaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaCierre
        '
        Me.LblFechaCierre.AutoSize = True
        Me.LblFechaCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaCierre.Location = New System.Drawing.Point(333, 0)
        Me.LblFechaCierre.Name = "LblFechaCierre"
        Me.LblFechaCierre.Size = New System.Drawing.Size(104, 18)
        Me.LblFechaCierre.TabIndex = 6
        Me.LblFechaCierre.Text = "Fecha Cierre"
        Me.LblFechaCierre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLineaPedido
        '
        Me.LblLineaPedido.AutoSize = True
        Me.LblLineaPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLineaPedido.Location = New System.Drawing.Point(443, 0)
        Me.LblLineaPedido.Name = "LblLineaPedido"
        Me.LblLineaPedido.Size = New System.Drawing.Size(144, 18)
        Me.LblLineaPedido.TabIndex = 8
        Me.LblLineaPedido.Text = "Nº Linea Pedido"
        Me.LblLineaPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNumPedido
        '
        Me.LblNumPedido.AutoSize = True
        Me.LblNumPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumPedido.Location = New System.Drawing.Point(593, 0)
        Me.LblNumPedido.Name = "LblNumPedido"
        Me.LblNumPedido.Size = New System.Drawing.Size(144, 18)
        Me.LblNumPedido.TabIndex = 10
        Me.LblNumPedido.Text = "Nº Pedido"
        Me.LblNumPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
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
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(104, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la orden de producción")
        '
        'TxtFechaAlta
        '
        Me.TxtFechaAlta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaAlta.DataBaseField = "FechaAlta"
        Me.TxtFechaAlta.DateValue = Nothing
        Me.TxtFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaAlta.DropDownHeight = 1
        Me.TxtFechaAlta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaAlta.IntegralHeight = False
        Me.TxtFechaAlta.Location = New System.Drawing.Point(113, 21)
        Me.TxtFechaAlta.Name = "TxtFechaAlta"
        Me.TxtFechaAlta.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaAlta.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFechaAlta, "Fecha de alta de la orden de producción")
        '
        'TxtFechaEntrega
        '
        Me.TxtFechaEntrega.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaEntrega.DataBaseField = "FechaEntrega"
        Me.TxtFechaEntrega.DateValue = Nothing
        Me.TxtFechaEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaEntrega.DropDownHeight = 1
        Me.TxtFechaEntrega.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaEntrega.IntegralHeight = False
        Me.TxtFechaEntrega.Location = New System.Drawing.Point(223, 21)
        Me.TxtFechaEntrega.Name = "TxtFechaEntrega"
        Me.TxtFechaEntrega.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaEntrega.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaEntrega, "Fecha de entrega de la orden de producción")
        '
        'TxtFechaCierre
        '
        Me.TxtFechaCierre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaCierre.DataBaseField = "FechaCierre"
        Me.TxtFechaCierre.DateValue = Nothing
        Me.TxtFechaCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaCierre.DropDownHeight = 1
        Me.TxtFechaCierre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaCierre.IntegralHeight = False
        Me.TxtFechaCierre.Location = New System.Drawing.Point(333, 21)
        Me.TxtFechaCierre.Name = "TxtFechaCierre"
        Me.TxtFechaCierre.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaCierre.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtFechaCierre, "Fecha de cierre de la orden de producción")
        '
        'TxtLineaPedido
        '
        Me.TxtLineaPedido.AutoFill = True
        Me.TxtLineaPedido.BackColor = System.Drawing.SystemColors.Control
        Me.TxtLineaPedido.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLineaPedido.DataBaseField = "LineaPedido"
        Me.TxtLineaPedido.DataBaseValue = ""
        Me.TxtLineaPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLineaPedido.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtLineaPedido.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLineaPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLineaPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLineaPedido.Location = New System.Drawing.Point(443, 21)
        Me.TxtLineaPedido.MaxLength = 10
        Me.TxtLineaPedido.Name = "TxtLineaPedido"
        Me.TxtLineaPedido.ReadOnly = True
        Me.TxtLineaPedido.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation18.FieldName = "Pedido"
        FieldRelation18.RelatedControl = Me.TxtNumPedido
        Me.TxtLineaPedido.RelatedFields.Add(FieldRelation18)
        Me.TxtLineaPedido.RelatedForm = Nothing
        Me.TxtLineaPedido.RelatedTable = Me.TLinPedidosCliente
        Me.TxtLineaPedido.Size = New System.Drawing.Size(144, 20)
        Me.TxtLineaPedido.TabIndex = 9
        Me.TxtLineaPedido.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtLineaPedido, "Nº de Line de pedido asociada a esta orden de producción")
        '
        'TLinPedidosCliente
        '
        Me.TLinPedidosCliente.Cancelado = False
        Me.TLinPedidosCliente.MaxIdLenght = CType(10, Byte)
        Me.TLinPedidosCliente.QuickMaxRegisters = CType(30, Short)
        Me.TLinPedidosCliente.TableName = "LineasPedCli"
        '
        'LblRefPedido
        '
        Me.LblRefPedido.AutoSize = True
        Me.LblRefPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRefPedido.Location = New System.Drawing.Point(743, 0)
        Me.LblRefPedido.Name = "LblRefPedido"
        Me.LblRefPedido.Size = New System.Drawing.Size(365, 18)
        Me.LblRefPedido.TabIndex = 12
        Me.LblRefPedido.Text = "Referencia Pedido"
        Me.LblRefPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.ColumnCount = 6
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.Controls.Add(Me.TxtNombreDelegacion, 5, 1)
        Me.Row02.Controls.Add(Me.LblNombreDelegacion, 5, 0)
        Me.Row02.Controls.Add(Me.CmdBuscaDelegacion, 4, 1)
        Me.Row02.Controls.Add(Me.TxtDelegacion, 3, 1)
        Me.Row02.Controls.Add(Me.LblDelegacion, 3, 0)
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblClienteNombre, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 44)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.Size = New System.Drawing.Size(1111, 44)
        Me.Row02.TabIndex = 1
        '
        'LblNombreDelegacion
        '
        Me.LblNombreDelegacion.AutoSize = True
        Me.LblNombreDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreDelegacion.Location = New System.Drawing.Point(662, 3)
        Me.LblNombreDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreDelegacion.Name = "LblNombreDelegacion"
        Me.LblNombreDelegacion.Size = New System.Drawing.Size(446, 15)
        Me.LblNombreDelegacion.TabIndex = 8
        Me.LblNombreDelegacion.Text = "Descripción"
        Me.LblNombreDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaDelegacion
        '
        Me.CmdBuscaDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaDelegacion.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaDelegacion.Location = New System.Drawing.Point(636, 21)
        Me.CmdBuscaDelegacion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaDelegacion.Name = "CmdBuscaDelegacion"
        Me.CmdBuscaDelegacion.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaDelegacion.TabIndex = 7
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
        Me.TxtDelegacion.Location = New System.Drawing.Point(558, 21)
        Me.TxtDelegacion.MaxLength = 4
        Me.TxtDelegacion.Name = "TxtDelegacion"
        Me.TxtDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation19.FieldName = "Nombre"
        FieldRelation19.RelatedControl = Me.TxtNombreDelegacion
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation19)
        Me.TxtDelegacion.RelatedForm = Nothing
        Me.TxtDelegacion.RelatedTable = Me.TDelegaciones
        Me.TxtDelegacion.Size = New System.Drawing.Size(74, 20)
        Me.TxtDelegacion.TabIndex = 6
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
        Me.LblDelegacion.Location = New System.Drawing.Point(558, 3)
        Me.LblDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDelegacion.Name = "LblDelegacion"
        Me.LblDelegacion.Size = New System.Drawing.Size(74, 15)
        Me.LblDelegacion.TabIndex = 5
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
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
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
        Me.LblClienteNombre.Size = New System.Drawing.Size(445, 15)
        Me.LblClienteNombre.TabIndex = 3
        Me.LblClienteNombre.Text = "Nombre Fiscal"
        Me.LblClienteNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row4
        '
        Me.Row4.ColumnCount = 18
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.Row4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.Row4.Controls.Add(Me.LblCentro, 0, 0)
        Me.Row4.Controls.Add(Me.TxtCentro, 0, 1)
        Me.Row4.Controls.Add(Me.CmbBuscarCentro, 1, 1)
        Me.Row4.Controls.Add(Me.LblNombreCentro, 2, 0)
        Me.Row4.Controls.Add(Me.TxtNombreCentro, 2, 1)
        Me.Row4.Controls.Add(Me.LblNombreAlmResultado, 3, 0)
        Me.Row4.Controls.Add(Me.LblNombreAlmMatPrima, 5, 0)
        Me.Row4.Controls.Add(Me.LblNombreAlmSubProducto, 7, 0)
        Me.Row4.Controls.Add(Me.LblNombreAlmReciclaje, 9, 0)
        Me.Row4.Controls.Add(Me.LblNombreAlmConsumibles, 11, 0)
        Me.Row4.Controls.Add(Me.TxtNombreAlmResultado, 3, 1)
        Me.Row4.Controls.Add(Me.TxtNombreAlmMateriaPrima, 5, 1)
        Me.Row4.Controls.Add(Me.TxtNombreAlmSubProducto, 7, 1)
        Me.Row4.Controls.Add(Me.TxtNombreAlmReciclaje, 9, 1)
        Me.Row4.Controls.Add(Me.TxtNombreAlmConsumibles, 11, 1)
        Me.Row4.Controls.Add(Me.TxtAlmRes, 13, 0)
        Me.Row4.Controls.Add(Me.TxtAlmSubProd, 14, 0)
        Me.Row4.Controls.Add(Me.TxtAlmMatPrim, 15, 0)
        Me.Row4.Controls.Add(Me.TxtAlmRec, 16, 0)
        Me.Row4.Controls.Add(Me.TxtAlmCons, 17, 0)
        Me.Row4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row4.Location = New System.Drawing.Point(3, 88)
        Me.Row4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row4.Name = "Row4"
        Me.Row4.RowCount = 2
        Me.Row4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row4.Size = New System.Drawing.Size(1111, 44)
        Me.Row4.TabIndex = 2
        '
        'LblCentro
        '
        Me.LblCentro.AutoSize = True
        Me.LblCentro.BackColor = System.Drawing.SystemColors.Control
        Me.LblCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCentro.Location = New System.Drawing.Point(3, 3)
        Me.LblCentro.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCentro.Name = "LblCentro"
        Me.LblCentro.Size = New System.Drawing.Size(74, 15)
        Me.LblCentro.TabIndex = 0
        Me.LblCentro.Text = "Centro"
        Me.LblCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCentro
        '
        Me.TxtCentro.AutoFill = True
        Me.TxtCentro.BackColor = System.Drawing.Color.Empty
        Me.TxtCentro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCentro.DataBaseField = "Centro"
        Me.TxtCentro.DataBaseValue = ""
        Me.TxtCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCentro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCentro.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCentro.IsRequired = True
        Me.TxtCentro.Location = New System.Drawing.Point(3, 21)
        Me.TxtCentro.MaxLength = 4
        Me.TxtCentro.Name = "TxtCentro"
        Me.TxtCentro.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation20.FieldName = "Nombre"
        FieldRelation20.RelatedControl = Me.TxtNombreCentro
        FieldRelation21.FieldName = "AlmacenResultado"
        FieldRelation21.RelatedControl = Me.TxtAlmRes
        FieldRelation22.FieldName = "AlmacenMatPrima"
        FieldRelation22.RelatedControl = Me.TxtAlmMatPrim
        FieldRelation23.FieldName = "AlmacenSubProd"
        FieldRelation23.RelatedControl = Me.TxtAlmSubProd
        FieldRelation24.FieldName = "AlmacenReciclaje"
        FieldRelation24.RelatedControl = Me.TxtAlmRec
        FieldRelation25.FieldName = "AlmacenConsumibles"
        FieldRelation25.RelatedControl = Me.TxtAlmCons
        Me.TxtCentro.RelatedFields.Add(FieldRelation20)
        Me.TxtCentro.RelatedFields.Add(FieldRelation21)
        Me.TxtCentro.RelatedFields.Add(FieldRelation22)
        Me.TxtCentro.RelatedFields.Add(FieldRelation23)
        Me.TxtCentro.RelatedFields.Add(FieldRelation24)
        Me.TxtCentro.RelatedFields.Add(FieldRelation25)
        Me.TxtCentro.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmCentrosTrabajo)
        Me.TxtCentro.RelatedTable = Me.TCentros
        Me.TxtCentro.Size = New System.Drawing.Size(74, 20)
        Me.TxtCentro.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCentro, "Código del centro")
        '
        'TCentros
        '
        Me.TCentros.MaxIdLenght = CType(4, Byte)
        Me.TCentros.QuickMaxRegisters = CType(30, Short)
        Me.TCentros.TableName = "CentrosTrabajo"
        '
        'CmbBuscarCentro
        '
        Me.CmbBuscarCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbBuscarCentro.Image = My.Resources.Resources.Magnify
        Me.CmbBuscarCentro.Location = New System.Drawing.Point(81, 21)
        Me.CmbBuscarCentro.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmbBuscarCentro.Name = "CmbBuscarCentro"
        Me.CmbBuscarCentro.Size = New System.Drawing.Size(21, 20)
        Me.CmbBuscarCentro.TabIndex = 2
        Me.CmbBuscarCentro.TextBox = Me.TxtCentro
        Me.MainToolTip.SetToolTip(Me.CmbBuscarCentro, "Seleccione el Código del centro")
        '
        'LblNombreCentro
        '
        Me.LblNombreCentro.AutoSize = True
        Me.LblNombreCentro.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCentro.Location = New System.Drawing.Point(107, 3)
        Me.LblNombreCentro.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreCentro.Name = "LblNombreCentro"
        Me.LblNombreCentro.Size = New System.Drawing.Size(201, 15)
        Me.LblNombreCentro.TabIndex = 3
        Me.LblNombreCentro.Text = "Descripción"
        Me.LblNombreCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmResultado
        '
        Me.LblNombreAlmResultado.AutoSize = True
        Me.Row4.SetColumnSpan(Me.LblNombreAlmResultado, 2)
        Me.LblNombreAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmResultado.Location = New System.Drawing.Point(314, 0)
        Me.LblNombreAlmResultado.Name = "LblNombreAlmResultado"
        Me.LblNombreAlmResultado.Size = New System.Drawing.Size(154, 18)
        Me.LblNombreAlmResultado.TabIndex = 5
        Me.LblNombreAlmResultado.Text = "Almacén Resultado"
        Me.LblNombreAlmResultado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblNombreAlmResultado, "Nombre del almacén resultado")
        '
        'LblNombreAlmMatPrima
        '
        Me.LblNombreAlmMatPrima.AutoSize = True
        Me.Row4.SetColumnSpan(Me.LblNombreAlmMatPrima, 2)
        Me.LblNombreAlmMatPrima.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmMatPrima.Location = New System.Drawing.Point(474, 0)
        Me.LblNombreAlmMatPrima.Name = "LblNombreAlmMatPrima"
        Me.LblNombreAlmMatPrima.Size = New System.Drawing.Size(154, 18)
        Me.LblNombreAlmMatPrima.TabIndex = 7
        Me.LblNombreAlmMatPrima.Text = "Almacén Materia Prima"
        Me.LblNombreAlmMatPrima.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmSubProducto
        '
        Me.LblNombreAlmSubProducto.AutoSize = True
        Me.Row4.SetColumnSpan(Me.LblNombreAlmSubProducto, 2)
        Me.LblNombreAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmSubProducto.Location = New System.Drawing.Point(634, 0)
        Me.LblNombreAlmSubProducto.Name = "LblNombreAlmSubProducto"
        Me.LblNombreAlmSubProducto.Size = New System.Drawing.Size(154, 18)
        Me.LblNombreAlmSubProducto.TabIndex = 9
        Me.LblNombreAlmSubProducto.Text = "Almacén Sub Producto"
        Me.LblNombreAlmSubProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblNombreAlmSubProducto, "Nombre del almacén del SubProducto")
        '
        'LblNombreAlmReciclaje
        '
        Me.LblNombreAlmReciclaje.AutoSize = True
        Me.Row4.SetColumnSpan(Me.LblNombreAlmReciclaje, 2)
        Me.LblNombreAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmReciclaje.Location = New System.Drawing.Point(794, 0)
        Me.LblNombreAlmReciclaje.Name = "LblNombreAlmReciclaje"
        Me.LblNombreAlmReciclaje.Size = New System.Drawing.Size(154, 18)
        Me.LblNombreAlmReciclaje.TabIndex = 11
        Me.LblNombreAlmReciclaje.Text = "Almacén Reciclaje"
        Me.LblNombreAlmReciclaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblNombreAlmReciclaje, "Nombre del almacén de reciclaje")
        '
        'LblNombreAlmConsumibles
        '
        Me.LblNombreAlmConsumibles.AutoSize = True
        Me.Row4.SetColumnSpan(Me.LblNombreAlmConsumibles, 2)
        Me.LblNombreAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmConsumibles.Location = New System.Drawing.Point(954, 0)
        Me.LblNombreAlmConsumibles.Name = "LblNombreAlmConsumibles"
        Me.LblNombreAlmConsumibles.Size = New System.Drawing.Size(154, 18)
        Me.LblNombreAlmConsumibles.TabIndex = 13
        Me.LblNombreAlmConsumibles.Text = "Almacén Consumibles"
        Me.LblNombreAlmConsumibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblNombreAlmConsumibles, "Nombre del almacén de consumibles")
        '
        'Row5
        '
        Me.Row5.ColumnCount = 10
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row5.Controls.Add(Me.CmbUndMedida, 9, 1)
        Me.Row5.Controls.Add(Me.LblUndMedida, 9, 0)
        Me.Row5.Controls.Add(Me.LblDescripcionVariante, 8, 0)
        Me.Row5.Controls.Add(Me.TxtDescripcionVariante, 8, 1)
        Me.Row5.Controls.Add(Me.CmdBuscarVariante, 7, 1)
        Me.Row5.Controls.Add(Me.LblVariante, 6, 0)
        Me.Row5.Controls.Add(Me.TxtVariante, 6, 1)
        Me.Row5.Controls.Add(Me.LblDescripcionFormula, 2, 0)
        Me.Row5.Controls.Add(Me.TxtDescripcionFormula, 2, 1)
        Me.Row5.Controls.Add(Me.CmdBuscarFormula, 1, 1)
        Me.Row5.Controls.Add(Me.LblArticulo, 3, 0)
        Me.Row5.Controls.Add(Me.TxtArticulo, 3, 1)
        Me.Row5.Controls.Add(Me.LblDescripcionArticulo, 4, 0)
        Me.Row5.Controls.Add(Me.TxtDescripcionArticulo, 4, 1)
        Me.Row5.Controls.Add(Me.LblFormula, 0, 0)
        Me.Row5.Controls.Add(Me.TxtFormula, 0, 1)
        Me.Row5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row5.Location = New System.Drawing.Point(3, 132)
        Me.Row5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row5.Name = "Row5"
        Me.Row5.RowCount = 2
        Me.Row5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row5.Size = New System.Drawing.Size(1111, 44)
        Me.Row5.TabIndex = 3
        '
        'LblUndMedida
        '
        Me.LblUndMedida.AutoSize = True
        Me.LblUndMedida.BackColor = System.Drawing.SystemColors.Control
        Me.LblUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUndMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUndMedida.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUndMedida.Location = New System.Drawing.Point(1005, 3)
        Me.LblUndMedida.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblUndMedida.Name = "LblUndMedida"
        Me.LblUndMedida.Size = New System.Drawing.Size(103, 15)
        Me.LblUndMedida.TabIndex = 14
        Me.LblUndMedida.Text = "Und. Medida"
        Me.LblUndMedida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripcionVariante
        '
        Me.LblDescripcionVariante.AutoSize = True
        Me.LblDescripcionVariante.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcionVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcionVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcionVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcionVariante.Location = New System.Drawing.Point(775, 3)
        Me.LblDescripcionVariante.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDescripcionVariante.Name = "LblDescripcionVariante"
        Me.LblDescripcionVariante.Size = New System.Drawing.Size(224, 15)
        Me.LblDescripcionVariante.TabIndex = 12
        Me.LblDescripcionVariante.Text = "Descripción Variante"
        Me.LblDescripcionVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscarVariante
        '
        Me.CmdBuscarVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscarVariante.Image = My.Resources.Resources.Magnify
        Me.CmdBuscarVariante.Location = New System.Drawing.Point(749, 21)
        Me.CmdBuscarVariante.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscarVariante.Name = "CmdBuscarVariante"
        Me.CmdBuscarVariante.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscarVariante.TabIndex = 11
        Me.CmdBuscarVariante.TextBox = Me.TxtVariante
        Me.MainToolTip.SetToolTip(Me.CmdBuscarVariante, "Seleccione el Código de variante")
        '
        'LblVariante
        '
        Me.LblVariante.AutoSize = True
        Me.LblVariante.BackColor = System.Drawing.SystemColors.Control
        Me.LblVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVariante.Location = New System.Drawing.Point(671, 3)
        Me.LblVariante.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVariante.Name = "LblVariante"
        Me.LblVariante.Size = New System.Drawing.Size(74, 15)
        Me.LblVariante.TabIndex = 9
        Me.LblVariante.Text = "Variante"
        Me.LblVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripcionFormula
        '
        Me.LblDescripcionFormula.AutoSize = True
        Me.LblDescripcionFormula.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcionFormula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcionFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcionFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcionFormula.Location = New System.Drawing.Point(107, 3)
        Me.LblDescripcionFormula.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDescripcionFormula.Name = "LblDescripcionFormula"
        Me.LblDescripcionFormula.Size = New System.Drawing.Size(224, 15)
        Me.LblDescripcionFormula.TabIndex = 3
        Me.LblDescripcionFormula.Text = "Descripción Fórmula"
        Me.LblDescripcionFormula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscarFormula
        '
        Me.CmdBuscarFormula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscarFormula.Image = My.Resources.Resources.Magnify
        Me.CmdBuscarFormula.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscarFormula.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscarFormula.Name = "CmdBuscarFormula"
        Me.CmdBuscarFormula.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscarFormula.TabIndex = 2
        Me.CmdBuscarFormula.TextBox = Me.TxtFormula
        Me.MainToolTip.SetToolTip(Me.CmdBuscarFormula, "Seleccione el Código de Fórmula")
        '
        'LblArticulo
        '
        Me.LblArticulo.AutoSize = True
        Me.LblArticulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblArticulo.Location = New System.Drawing.Point(337, 3)
        Me.LblArticulo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblArticulo.Name = "LblArticulo"
        Me.LblArticulo.Size = New System.Drawing.Size(74, 15)
        Me.LblArticulo.TabIndex = 5
        Me.LblArticulo.Text = "Artículo"
        Me.LblArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripcionArticulo
        '
        Me.LblDescripcionArticulo.AutoSize = True
        Me.LblDescripcionArticulo.BackColor = System.Drawing.SystemColors.Control
        Me.Row5.SetColumnSpan(Me.LblDescripcionArticulo, 2)
        Me.LblDescripcionArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcionArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcionArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcionArticulo.Location = New System.Drawing.Point(417, 3)
        Me.LblDescripcionArticulo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDescripcionArticulo.Name = "LblDescripcionArticulo"
        Me.LblDescripcionArticulo.Size = New System.Drawing.Size(248, 15)
        Me.LblDescripcionArticulo.TabIndex = 7
        Me.LblDescripcionArticulo.Text = "Descripción Artículo"
        Me.LblDescripcionArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFormula
        '
        Me.LblFormula.AutoSize = True
        Me.LblFormula.BackColor = System.Drawing.SystemColors.Control
        Me.LblFormula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFormula.Location = New System.Drawing.Point(3, 3)
        Me.LblFormula.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFormula.Name = "LblFormula"
        Me.LblFormula.Size = New System.Drawing.Size(74, 15)
        Me.LblFormula.TabIndex = 0
        Me.LblFormula.Text = "Fórmula"
        Me.LblFormula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row6
        '
        Me.Row6.ColumnCount = 3
        Me.Row6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 104.0!))
        Me.Row6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.Row6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row6.Controls.Add(Me.LblUnidades, 0, 0)
        Me.Row6.Controls.Add(Me.LblFabricadas, 0, 1)
        Me.Row6.Controls.Add(Me.LblRechazadas, 0, 2)
        Me.Row6.Controls.Add(Me.TxtUnidades, 1, 0)
        Me.Row6.Controls.Add(Me.TxtFabricadas, 1, 1)
        Me.Row6.Controls.Add(Me.TxtRechazadas, 1, 2)
        Me.Row6.Controls.Add(Me.DgvTitleEstimacionConsumo, 2, 0)
        Me.Row6.Controls.Add(Me.DgvTitleObservaciones, 0, 3)
        Me.Row6.Controls.Add(Me.DGVConsumosEstimados, 2, 1)
        Me.Row6.Controls.Add(Me.TxtObservaciones, 0, 4)
        Me.Row6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row6.Location = New System.Drawing.Point(3, 179)
        Me.Row6.Name = "Row6"
        Me.Row6.RowCount = 5
        Me.Row6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row6.Size = New System.Drawing.Size(1111, 296)
        Me.Row6.TabIndex = 4
        '
        'LblUnidades
        '
        Me.LblUnidades.AutoSize = True
        Me.LblUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUnidades.Location = New System.Drawing.Point(3, 0)
        Me.LblUnidades.Name = "LblUnidades"
        Me.LblUnidades.Size = New System.Drawing.Size(98, 24)
        Me.LblUnidades.TabIndex = 0
        Me.LblUnidades.Text = "Unidades"
        Me.LblUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFabricadas
        '
        Me.LblFabricadas.AutoSize = True
        Me.LblFabricadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFabricadas.Location = New System.Drawing.Point(3, 24)
        Me.LblFabricadas.Name = "LblFabricadas"
        Me.LblFabricadas.Size = New System.Drawing.Size(98, 24)
        Me.LblFabricadas.TabIndex = 2
        Me.LblFabricadas.Text = "Fabricadas"
        Me.LblFabricadas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRechazadas
        '
        Me.LblRechazadas.AutoSize = True
        Me.LblRechazadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRechazadas.Location = New System.Drawing.Point(3, 48)
        Me.LblRechazadas.Name = "LblRechazadas"
        Me.LblRechazadas.Size = New System.Drawing.Size(98, 24)
        Me.LblRechazadas.TabIndex = 4
        Me.LblRechazadas.Text = "Rechazadas"
        Me.LblRechazadas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUnidades
        '
        Me.TxtUnidades.BackColor = System.Drawing.SystemColors.Control
        Me.TxtUnidades.DataBaseField = "Unidades"
        Me.TxtUnidades.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtUnidades.Decimals = CType(3, Byte)
        Me.TxtUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtUnidades.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtUnidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUnidades.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtUnidades.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtUnidades.Location = New System.Drawing.Point(107, 3)
        Me.TxtUnidades.MaxRecommendedValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.TxtUnidades.Maxvalue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.TxtUnidades.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtUnidades.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtUnidades.Name = "TxtUnidades"
        Me.TxtUnidades.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtUnidades.Size = New System.Drawing.Size(124, 20)
        Me.TxtUnidades.TabIndex = 1
        Me.TxtUnidades.Text = "0,000"
        Me.TxtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtUnidades, "Unidades que se van a fabricar")
        Me.TxtUnidades.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'TxtFabricadas
        '
        Me.TxtFabricadas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFabricadas.DataBaseField = "Fabricadas"
        Me.TxtFabricadas.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtFabricadas.Decimals = CType(3, Byte)
        Me.TxtFabricadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFabricadas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFabricadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFabricadas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFabricadas.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtFabricadas.Location = New System.Drawing.Point(107, 27)
        Me.TxtFabricadas.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtFabricadas.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtFabricadas.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtFabricadas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtFabricadas.Name = "TxtFabricadas"
        Me.TxtFabricadas.ReadOnly = True
        Me.TxtFabricadas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFabricadas.Size = New System.Drawing.Size(124, 20)
        Me.TxtFabricadas.TabIndex = 3
        Me.TxtFabricadas.TabStop = False
        Me.TxtFabricadas.Text = "0,000"
        Me.TxtFabricadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtFabricadas, "Unidades fabricadas")
        Me.TxtFabricadas.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'TxtRechazadas
        '
        Me.TxtRechazadas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRechazadas.DataBaseField = "Rechazadas"
        Me.TxtRechazadas.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtRechazadas.Decimals = CType(3, Byte)
        Me.TxtRechazadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRechazadas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRechazadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRechazadas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRechazadas.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRechazadas.Location = New System.Drawing.Point(107, 51)
        Me.TxtRechazadas.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtRechazadas.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtRechazadas.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRechazadas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRechazadas.Name = "TxtRechazadas"
        Me.TxtRechazadas.ReadOnly = True
        Me.TxtRechazadas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRechazadas.Size = New System.Drawing.Size(124, 20)
        Me.TxtRechazadas.TabIndex = 5
        Me.TxtRechazadas.TabStop = False
        Me.TxtRechazadas.Text = "0,000"
        Me.TxtRechazadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRechazadas, "Unidades rechazadas")
        Me.TxtRechazadas.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'DgvTitleEstimacionConsumo
        '
        Me.DgvTitleEstimacionConsumo.AutoSize = True
        Me.DgvTitleEstimacionConsumo.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitleEstimacionConsumo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitleEstimacionConsumo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitleEstimacionConsumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitleEstimacionConsumo.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitleEstimacionConsumo.Location = New System.Drawing.Point(237, 3)
        Me.DgvTitleEstimacionConsumo.Margin = New System.Windows.Forms.Padding(3)
        Me.DgvTitleEstimacionConsumo.Name = "DgvTitleEstimacionConsumo"
        Me.DgvTitleEstimacionConsumo.Size = New System.Drawing.Size(871, 18)
        Me.DgvTitleEstimacionConsumo.TabIndex = 6
        Me.DgvTitleEstimacionConsumo.Text = "Estimación de consumo necesario"
        Me.DgvTitleEstimacionConsumo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvTitleObservaciones
        '
        Me.DgvTitleObservaciones.AutoSize = True
        Me.DgvTitleObservaciones.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitleObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row6.SetColumnSpan(Me.DgvTitleObservaciones, 2)
        Me.DgvTitleObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitleObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitleObservaciones.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitleObservaciones.Location = New System.Drawing.Point(3, 73)
        Me.DgvTitleObservaciones.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.DgvTitleObservaciones.Name = "DgvTitleObservaciones"
        Me.DgvTitleObservaciones.Size = New System.Drawing.Size(228, 17)
        Me.DgvTitleObservaciones.TabIndex = 8
        Me.DgvTitleObservaciones.Text = "Observaciones"
        Me.DgvTitleObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGVConsumosEstimados
        '
        Me.DGVConsumosEstimados.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVConsumosEstimados.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
        Me.DGVConsumosEstimados.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVConsumosEstimados.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVConsumosEstimados.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVConsumosEstimados.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVConsumosEstimados.Columns.Add(Me.ClArticulos)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClDescripcionArticulos)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClVariante)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClDescripcionVariante)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClAlmacen)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClDescripcionAlmacen)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClUndMedida)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClUnidades)
        Me.DGVConsumosEstimados.Columns.Add(Me.ClConsumidas)
        Me.DGVConsumosEstimados.DataTable = Me.TConsumosEstimadosProduccion
        Me.DGVConsumosEstimados.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVConsumosEstimados.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
        Me.DGVConsumosEstimados.DefaultCellStyle.Font = Nothing
        Me.DGVConsumosEstimados.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVConsumosEstimados.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVConsumosEstimados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVConsumosEstimados.EditorValue = Nothing
        Me.DGVConsumosEstimados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVConsumosEstimados.Location = New System.Drawing.Point(237, 27)
        Me.DGVConsumosEstimados.MarkFormAsModified = True
        Me.DGVConsumosEstimados.Name = "DGVConsumosEstimados"
        Me.DGVConsumosEstimados.ReadOnly = False
        Me.DGVConsumosEstimados.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVConsumosEstimados.RowsDefaultCellStyle.Font = Nothing
        Me.DGVConsumosEstimados.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVConsumosEstimados.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVConsumosEstimados.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVConsumosEstimados.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DGVConsumosEstimados.RowsEditingCellStyle.Font = Nothing
        Me.DGVConsumosEstimados.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVConsumosEstimados.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.Row6.SetRowSpan(Me.DGVConsumosEstimados, 4)
        Me.DGVConsumosEstimados.Size = New System.Drawing.Size(871, 266)
        Me.DGVConsumosEstimados.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVConsumosEstimados.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVConsumosEstimados.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVConsumosEstimados.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVConsumosEstimados.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.DGVConsumosEstimados, "Estimación de los artículos que se consumiran con la orden de producción.")
        '
        'ClArticulos
        '
        Me.ClArticulos.ButtonImage = My.Resources.Resources.Magnify
        Me.ClArticulos.ColumnTitle = "Artículo"
        Me.ClArticulos.DataBaseField = "Articulo"
        Me.ClArticulos.DataTable = Me.TArticulosConsumo
        Me.ClArticulos.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulos.DefaultCellStyle.Font = Nothing
        Me.ClArticulos.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulos.FillWeight = CType(100, Byte)
        Me.ClArticulos.IsRequired = True
        Me.ClArticulos.MinimumWidth = 100
        Me.ClArticulos.Name = "ClArticulos"
        Me.ClArticulos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClDescripcionArticulos
        Me.ClArticulos.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClArticulos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulos.ShowButton = True
        Me.ClArticulos.ShowSummaryCell = True
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClArticulos.SummaryCell = DGVTextBoxCell4
        Me.ClArticulos.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulos.SummaryCellStyle.Font = Nothing
        Me.ClArticulos.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulos.ToolTipText = "Artículo"
        '
        'TArticulosConsumo
        '
        Me.TArticulosConsumo.FixedLenght = False
        Me.TArticulosConsumo.MaxIdLenght = CType(0, Byte)
        Me.TArticulosConsumo.QuickMaxRegisters = CType(30, Short)
        Me.TArticulosConsumo.TableName = "Articulos"
        '
        'ClVariante
        '
        Me.ClVariante.ButtonImage = My.Resources.Resources.Magnify
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantesConsumo
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MinimumWidth = 10
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClDescripcionVariante
        Me.ClVariante.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClVariante.SummaryCell = DGVTextBoxCell5
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "código de variante"
        Me.ClVariante.Width = 60
        '
        'TVariantesConsumo
        '
        Me.TVariantesConsumo.MaxIdLenght = CType(4, Byte)
        Me.TVariantesConsumo.QuickMaxRegisters = CType(30, Short)
        Me.TVariantesConsumo.TableName = "Variantes"
        '
        'ClAlmacen
        '
        Me.ClAlmacen.AutoFill = True
        Me.ClAlmacen.ButtonImage = My.Resources.Resources.Magnify
        Me.ClAlmacen.ColumnTitle = "Almacén"
        Me.ClAlmacen.DataBaseField = "Almacen"
        Me.ClAlmacen.DataTable = Me.TAlmacenesConsumo
        Me.ClAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.FillWeight = CType(100, Byte)
        Me.ClAlmacen.IsRequired = True
        Me.ClAlmacen.MaxLenght = 2
        Me.ClAlmacen.Name = "ClAlmacen"
        Me.ClAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation3.FieldName = "Nombre"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClDescripcionAlmacen
        Me.ClAlmacen.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.ClAlmacen.ShowButton = True
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClAlmacen.SummaryCell = DGVTextBoxCell6
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = "código de almacén"
        Me.ClAlmacen.Width = 70
        '
        'TAlmacenesConsumo
        '
        Me.TAlmacenesConsumo.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenesConsumo.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenesConsumo.TableName = "Almacenes"
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Und.Medida"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.Name = "ClUndMedida"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClUndMedida.SummaryCell = DGVComboBoxCell1
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida"
        '
        'ClUnidades
        '
        Me.ClUnidades.ButtonImage = Nothing
        Me.ClUnidades.ColumnTitle = "Unidades"
        Me.ClUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUnidades.DataBaseField = "Unidades"
        Me.ClUnidades.Decimals = CType(0, Byte)
        Me.ClUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUnidades.DefaultCellStyle.Font = Nothing
        Me.ClUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUnidades.FillWeight = CType(60, Byte)
        Me.ClUnidades.MaxRangeValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.ClUnidades.MaxValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.ClUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUnidades.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUnidades.Name = "ClUnidades"
        Me.ClUnidades.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClUnidades.SummaryCell = DgvNumericCell1
        Me.ClUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUnidades.SummaryCellStyle.Font = Nothing
        Me.ClUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUnidades.ToolTipText = "Unidades estimadas"
        Me.ClUnidades.Width = 80
        '
        'ClConsumidas
        '
        Me.ClConsumidas.ButtonImage = Nothing
        Me.ClConsumidas.ColumnTitle = "Consumidas"
        Me.ClConsumidas.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClConsumidas.DataBaseField = "Consumidas"
        Me.ClConsumidas.Decimals = CType(0, Byte)
        Me.ClConsumidas.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClConsumidas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConsumidas.DefaultCellStyle.Font = Nothing
        Me.ClConsumidas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConsumidas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConsumidas.FillWeight = CType(60, Byte)
        Me.ClConsumidas.MaxRangeValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.ClConsumidas.MaxValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.ClConsumidas.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClConsumidas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClConsumidas.Name = "ClConsumidas"
        Me.ClConsumidas.ReadOnly = True
        Me.ClConsumidas.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClConsumidas.SummaryCell = DgvNumericCell2
        Me.ClConsumidas.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClConsumidas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConsumidas.SummaryCellStyle.Font = Nothing
        Me.ClConsumidas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConsumidas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConsumidas.ToolTipText = "Unidades consumidas"
        Me.ClConsumidas.Width = 80
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.Row6.SetColumnSpan(Me.TxtObservaciones, 2)
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = ""
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservaciones.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservaciones.Location = New System.Drawing.Point(3, 93)
        Me.TxtObservaciones.MaxLength = 0
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(228, 200)
        Me.TxtObservaciones.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Observaciones de la orden de producción")
        '
        'TbDocumentos
        '
        Me.TbDocumentos.BackColor = System.Drawing.SystemColors.Control
        Me.TbDocumentos.Controls.Add(Me.DocumentControl)
        Me.TbDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.TbDocumentos.Name = "TbDocumentos"
        Me.TbDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbDocumentos.Size = New System.Drawing.Size(1123, 484)
        Me.TbDocumentos.TabIndex = 1
        Me.TbDocumentos.Text = "Documentos"
        '
        'DocumentControl
        '
        Me.DocumentControl.DataBaseField = "OrdenProduccion"
        Me.DocumentControl.DataBaseKey = ""
        Me.DocumentControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl.Location = New System.Drawing.Point(3, 3)
        Me.DocumentControl.Name = "DocumentControl"
        Me.DocumentControl.Size = New System.Drawing.Size(1117, 478)
        Me.DocumentControl.TabIndex = 0
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.ToolStripSeparator1, Me.TsCloneOrden})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1131, 25)
        Me.SecondaryStrip.TabIndex = 2
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TsCloneOrden
        '
        Me.TsCloneOrden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsCloneOrden.Image = My.Resources.Resources.copy
        Me.TsCloneOrden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCloneOrden.Name = "TsCloneOrden"
        Me.TsCloneOrden.Size = New System.Drawing.Size(23, 22)
        Me.TsCloneOrden.Text = "Clonar"
        Me.TsCloneOrden.ToolTipText = "Clonar Orden de Producción"
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(29, 22)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(29, 22)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(29, 22)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(29, 22)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'FrmOrdenesProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 566)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TOrdenesProduccion
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmOrdenesProduccion"
        Me.Text = "Ordenes de producción"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbGeneral.ResumeLayout(False)
        Me.MainTableLayout.ResumeLayout(False)
        Me.Row1.ResumeLayout(False)
        Me.Row1.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row4.ResumeLayout(False)
        Me.Row4.PerformLayout()
        Me.Row5.ResumeLayout(False)
        Me.Row5.PerformLayout()
        Me.Row6.ResumeLayout(False)
        Me.Row6.PerformLayout()
        CType(Me.DGVConsumosEstimados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbDocumentos.ResumeLayout(False)
        CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
