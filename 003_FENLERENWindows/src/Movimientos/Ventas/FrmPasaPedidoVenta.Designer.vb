Namespace Movimientos.Ventas
Partial Class FrmPasaPedidoVenta
    Inherits FENLEREN.Windows.Components.BaseDialog

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPasaPedidoVenta))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVTextBoxCell12 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell12 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell13 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell14 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvCheckBoxCell1 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Me.TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.PnSelecciona = New System.Windows.Forms.Panel()
        Me.LstPedidos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClIdPedido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaPedido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlmacenPedido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDelegacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreDelegacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNeto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClLiquido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClReferencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVendedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClEstadoPedido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StripLista = New System.Windows.Forms.ToolStrip()
        Me.CmdSearchPedidos = New System.Windows.Forms.ToolStripButton()
        Me.CmdCancelar = New System.Windows.Forms.ToolStripButton()
        Me.CmdSiguiente = New System.Windows.Forms.ToolStripButton()
        Me.PnCreaAlbaran = New System.Windows.Forms.Panel()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtMultiplicador = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblUds = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodBar = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodBar = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblRegimenIva = New FENLEREN.Windows.BaseControls.Label()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAlbaran = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaAlmacen = New Pribeza.WinForms.SearchButton()
        Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtAlbaran = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LayOutAlbaranes = New System.Windows.Forms.TableLayoutPanel()
        Me.LstPreview = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClAlbaranPedidos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranAnticipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranDtoGen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranDtoPp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranRappel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranBase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlbaranImpuesto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DgvTitle1 = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.StripDatos = New System.Windows.Forms.ToolStrip()
        Me.CmdVolver = New System.Windows.Forms.ToolStripButton()
        Me.CmdFinalizar = New System.Windows.Forms.ToolStripButton()
        Me.CmdAll = New System.Windows.Forms.ToolStripButton()
        Me.CmdNone = New System.Windows.Forms.ToolStripButton()
        Me.CmdUdsAlmacen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdLotear = New System.Windows.Forms.ToolStripButton()
        Me.CmdFilter = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsLineasTodas = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsLineasPendientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.CldPedido = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClSortIndex = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldLineaPedido = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CldArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CldDescripción = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClIDVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUdMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFechaCad = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CldUdsPedido = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldUdsServido = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldUdsPendiente = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldUdsServir = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldPvp = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldDto1 = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldDto2 = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldDto3 = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CldPortes = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldNeto = New Pribeza.WinForms.DGVNumericColumn()
        Me.CldCoste = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClChecksum = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClCancelado = New Pribeza.WinForms.DGVCheckBoxColumn()
        Me.GbpAlbaran = New System.Windows.Forms.GroupBox()
        Me.TPedidosCliente = New FENLEREN.Data.Movimientos.Almacen.PedidosCliente()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnSelecciona.SuspendLayout()
        Me.StripLista.SuspendLayout()
        Me.PnCreaAlbaran.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.LayOutAlbaranes.SuspendLayout()
        Me.StripDatos.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.TxtNombreAlmacen.Location = New System.Drawing.Point(327, 21)
        Me.TxtNombreAlmacen.Name = "TxtNombreAlmacen"
        Me.TxtNombreAlmacen.ReadOnly = True
        Me.TxtNombreAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.RelatedForm = Nothing
        Me.TxtNombreAlmacen.RelatedTable = Nothing
        Me.TxtNombreAlmacen.Size = New System.Drawing.Size(273, 20)
        Me.TxtNombreAlmacen.TabIndex = 8
        Me.TxtNombreAlmacen.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmacen, "Descripción del Almacén")
        '
        'ClNombreAlmacen
        '
        Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Header
        Me.ClNombreAlmacen.ButtonImage = Nothing
        Me.ClNombreAlmacen.ColumnTitle = "Nombre Almacén"
        Me.ClNombreAlmacen.DataBaseField = Nothing
        Me.ClNombreAlmacen.DataTable = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.FillWeight = CType(70, Byte)
        Me.ClNombreAlmacen.MinimumWidth = 120
        Me.ClNombreAlmacen.Name = "ClNombreAlmacen"
        Me.ClNombreAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAlmacen.ReadOnly = True
        Me.ClNombreAlmacen.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell1
        Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.ToolTipText = "Nombre del almacén"
        Me.ClNombreAlmacen.Width = 120
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = Nothing
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(93, 21)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(250, 20)
        Me.TxtNombreFiscal.TabIndex = 3
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Cliente")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = Nothing
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(349, 21)
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnly = True
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(251, 20)
        Me.TxtNombreComercial.TabIndex = 5
        Me.TxtNombreComercial.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre Comercial del Cliente")
        '
        'PnSelecciona
        '
        Me.PnSelecciona.Controls.Add(Me.LstPedidos)
        Me.PnSelecciona.Controls.Add(Me.StripLista)
        Me.PnSelecciona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnSelecciona.Location = New System.Drawing.Point(0, 0)
        Me.PnSelecciona.Name = "PnSelecciona"
        Me.PnSelecciona.Size = New System.Drawing.Size(1030, 501)
        Me.PnSelecciona.TabIndex = 0
        '
        'LstPedidos
        '
        Me.LstPedidos.AllowRemove = False
        Me.LstPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClIdPedido, Me.ClFechaPedido, Me.ClFechaEntrega, Me.ClAlmacenPedido, Me.ClDelegacion, Me.ClNombreDelegacion, Me.ClNeto, Me.ClLiquido, Me.ClReferencia, Me.ClVendedor, Me.ClEstadoPedido, Me.ClFPago})
        Me.LstPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPedidos.FullRowSelect = True
        Me.LstPedidos.HideSelection = False
        Me.LstPedidos.Location = New System.Drawing.Point(0, 31)
        Me.LstPedidos.Name = "LstPedidos"
        Me.LstPedidos.Size = New System.Drawing.Size(1030, 470)
        Me.LstPedidos.TabIndex = 1
        Me.LstPedidos.UseCompatibleStateImageBehavior = False
        Me.LstPedidos.View = System.Windows.Forms.View.Details
        Me.LstPedidos.VirtualCheckBoxes = True
        Me.LstPedidos.VirtualMode = True
        '
        'ClIdPedido
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClIdPedido, "")
        Me.LstPedidos.SetSortDataType(Me.ClIdPedido, "String")
        Me.ClIdPedido.Text = "Nº Pedido"
        Me.ClIdPedido.Width = 100
        '
        'ClFechaPedido
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClFechaPedido, "")
        Me.LstPedidos.SetSortDataType(Me.ClFechaPedido, "DateTime")
        Me.ClFechaPedido.Text = "Fecha Emisión"
        Me.ClFechaPedido.Width = 108
        '
        'ClFechaEntrega
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClFechaEntrega, "")
        Me.LstPedidos.SetSortDataType(Me.ClFechaEntrega, "DateTime")
        Me.ClFechaEntrega.Text = "Fecha Entrega"
        '
        'ClAlmacenPedido
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClAlmacenPedido, "")
        Me.LstPedidos.SetSortDataType(Me.ClAlmacenPedido, "String")
        Me.ClAlmacenPedido.Text = "Almacen"
        Me.ClAlmacenPedido.Width = 220
        '
        'ClDelegacion
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClDelegacion, "")
        Me.LstPedidos.SetSortDataType(Me.ClDelegacion, "String")
        Me.ClDelegacion.Text = "Delegación"
        Me.ClDelegacion.Width = 129
        '
        'ClNombreDelegacion
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClNombreDelegacion, "")
        Me.LstPedidos.SetSortDataType(Me.ClNombreDelegacion, "String")
        Me.ClNombreDelegacion.Text = "Nombre Delegación"
        '
        'ClNeto
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClNeto, "")
        Me.LstPedidos.SetSortDataType(Me.ClNeto, "Decimal")
        Me.ClNeto.Text = "Importe Neto"
        Me.ClNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClNeto.Width = 105
        '
        'ClLiquido
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClLiquido, "")
        Me.LstPedidos.SetSortDataType(Me.ClLiquido, "Decimal")
        Me.ClLiquido.Text = "Importe Líquido"
        Me.ClLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClLiquido.Width = 138
        '
        'ClReferencia
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClReferencia, "")
        Me.LstPedidos.SetSortDataType(Me.ClReferencia, "String")
        Me.ClReferencia.Text = "Referencia"
        Me.ClReferencia.Width = 201
        '
        'ClVendedor
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClVendedor, "")
        Me.LstPedidos.SetSortDataType(Me.ClVendedor, "String")
        Me.ClVendedor.Text = "Vendedor"
        '
        'ClEstadoPedido
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClEstadoPedido, "")
        Me.LstPedidos.SetSortDataType(Me.ClEstadoPedido, "String")
        Me.ClEstadoPedido.Text = "Estado"
        '
        'ClFPago
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClFPago, "")
        Me.LstPedidos.SetSortDataType(Me.ClFPago, "String")
        Me.ClFPago.Text = "Forma de Pago"
        '
        'StripLista
        '
        Me.StripLista.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.StripLista.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StripLista.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdSearchPedidos, Me.CmdCancelar, Me.CmdSiguiente})
        Me.StripLista.Location = New System.Drawing.Point(0, 0)
        Me.StripLista.Name = "StripLista"
        Me.StripLista.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.StripLista.Size = New System.Drawing.Size(1030, 31)
        Me.StripLista.TabIndex = 5
        Me.StripLista.Text = "Barra Tareas"
        '
        'CmdSearchPedidos
        '
        Me.CmdSearchPedidos.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPedidos.Name = "CmdSearchPedidos"
        Me.CmdSearchPedidos.Size = New System.Drawing.Size(115, 28)
        Me.CmdSearchPedidos.Text = "Buscar Pedidos"
        Me.CmdSearchPedidos.ToolTipText = "Buscar pedidos pendientes de servir (F3)"
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdCancelar.Image = My.Resources.Resources.delete
        Me.CmdCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(81, 28)
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.ToolTipText = "Cancela el proceso de entrega de pedidos (ESC)"
        '
        'CmdSiguiente
        '
        Me.CmdSiguiente.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdSiguiente.Enabled = False
        Me.CmdSiguiente.Image = CType(resources.GetObject("CmdSiguiente.Image"), System.Drawing.Image)
        Me.CmdSiguiente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdSiguiente.Name = "CmdSiguiente"
        Me.CmdSiguiente.Size = New System.Drawing.Size(84, 28)
        Me.CmdSiguiente.Text = "Siguiente"
        Me.CmdSiguiente.ToolTipText = "Continúa con el proceso de entrega de pedidos (F5)"
        '
        'PnCreaAlbaran
        '
        Me.PnCreaAlbaran.AutoScroll = True
        Me.PnCreaAlbaran.AutoScrollMinSize = New System.Drawing.Size(1000, 350)
        Me.PnCreaAlbaran.Controls.Add(Me.MainLayout)
        Me.PnCreaAlbaran.Controls.Add(Me.StripDatos)
        Me.PnCreaAlbaran.Controls.Add(Me.DgvArticulos)
        Me.PnCreaAlbaran.Controls.Add(Me.GbpAlbaran)
        Me.PnCreaAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnCreaAlbaran.Location = New System.Drawing.Point(0, 0)
        Me.PnCreaAlbaran.Name = "PnCreaAlbaran"
        Me.PnCreaAlbaran.Size = New System.Drawing.Size(1030, 501)
        Me.PnCreaAlbaran.TabIndex = 0
        Me.PnCreaAlbaran.Visible = False
        '
        'MainLayout
        '
        Me.MainLayout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.LayOutAlbaranes, 1, 0)
        Me.MainLayout.Location = New System.Drawing.Point(12, 34)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1006, 196)
        Me.MainLayout.TabIndex = 1
        '
        'Row03
        '
        Me.Row03.ColumnCount = 4
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row03.Controls.Add(Me.TxtMultiplicador, 3, 1)
        Me.Row03.Controls.Add(Me.LblUds, 3, 0)
        Me.Row03.Controls.Add(Me.LblCodBar, 2, 0)
        Me.Row03.Controls.Add(Me.TxtCodBar, 2, 1)
        Me.Row03.Controls.Add(Me.CmbRegimenIva, 1, 1)
        Me.Row03.Controls.Add(Me.LblRegimenIva, 1, 0)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 96)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(603, 48)
        Me.Row03.TabIndex = 2
        '
        'TxtMultiplicador
        '
        Me.TxtMultiplicador.BackColor = System.Drawing.SystemColors.Control
        Me.TxtMultiplicador.DataBaseField = ""
        Me.TxtMultiplicador.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMultiplicador.Decimals = CType(2, Byte)
        Me.TxtMultiplicador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMultiplicador.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtMultiplicador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMultiplicador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMultiplicador.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtMultiplicador.Location = New System.Drawing.Point(565, 21)
        Me.TxtMultiplicador.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtMultiplicador.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtMultiplicador.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMultiplicador.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMultiplicador.Name = "TxtMultiplicador"
        Me.TxtMultiplicador.ReadOnly = True
        Me.TxtMultiplicador.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtMultiplicador.Size = New System.Drawing.Size(35, 20)
        Me.TxtMultiplicador.TabIndex = 9
        Me.TxtMultiplicador.TabStop = False
        Me.TxtMultiplicador.Text = "0,00"
        Me.TxtMultiplicador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtMultiplicador, "Nº de unidades a sumar del siguiente código de barras leido")
        Me.TxtMultiplicador.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblUds
        '
        Me.LblUds.AutoSize = True
        Me.LblUds.BackColor = System.Drawing.SystemColors.Control
        Me.LblUds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUds.Location = New System.Drawing.Point(565, 0)
        Me.LblUds.Name = "LblUds"
        Me.LblUds.Size = New System.Drawing.Size(35, 18)
        Me.LblUds.TabIndex = 8
        Me.LblUds.Text = "Uds"
        Me.LblUds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblUds, "Unidades a multiplicar en el siguiente código de barras leido")
        '
        'LblCodBar
        '
        Me.LblCodBar.AutoSize = True
        Me.LblCodBar.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodBar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodBar.Location = New System.Drawing.Point(329, 0)
        Me.LblCodBar.Name = "LblCodBar"
        Me.LblCodBar.Size = New System.Drawing.Size(230, 18)
        Me.LblCodBar.TabIndex = 7
        Me.LblCodBar.Text = "Código de Barras"
        Me.LblCodBar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodBar
        '
        Me.TxtCodBar.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCodBar.DataBaseField = Nothing
        Me.TxtCodBar.DataBaseValue = ""
        Me.TxtCodBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodBar.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodBar.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodBar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodBar.Location = New System.Drawing.Point(329, 21)
        Me.TxtCodBar.Name = "TxtCodBar"
        Me.TxtCodBar.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodBar.RelatedForm = Nothing
        Me.TxtCodBar.RelatedTable = Nothing
        Me.TxtCodBar.Size = New System.Drawing.Size(230, 20)
        Me.TxtCodBar.TabIndex = 6
        Me.TxtCodBar.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCodBar, "Indicar un código de barras para comprobar si está en la lista y sumar unidades." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* y (n" &
                "º de unidades) para sumar el número de unidades indicado del siguiente código de" &
                " barras escaneado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.NumericValue
        Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(93, 21)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(230, 21)
        Me.CmbRegimenIva.TabIndex = 3
        '
        'LblRegimenIva
        '
        Me.LblRegimenIva.AutoSize = True
        Me.LblRegimenIva.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIva.Location = New System.Drawing.Point(93, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(230, 18)
        Me.LblRegimenIva.TabIndex = 2
        Me.LblRegimenIva.Text = "Regimen IVA"
        Me.LblRegimenIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.Controls.Add(Me.LblAlbaran, 0, 0)
        Me.Row01.Controls.Add(Me.CmdBuscaAlmacen, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreAlmacen, 4, 1)
        Me.Row01.Controls.Add(Me.TxtAlbaran, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblAlmacen, 2, 0)
        Me.Row01.Controls.Add(Me.LblNombreAlmacen, 4, 0)
        Me.Row01.Controls.Add(Me.TxtAlmacen, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(603, 48)
        Me.Row01.TabIndex = 0
        '
        'LblAlbaran
        '
        Me.LblAlbaran.AutoSize = True
        Me.LblAlbaran.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlbaran.Location = New System.Drawing.Point(3, 0)
        Me.LblAlbaran.Name = "LblAlbaran"
        Me.LblAlbaran.Size = New System.Drawing.Size(104, 18)
        Me.LblAlbaran.TabIndex = 0
        Me.LblAlbaran.Text = "Nº de Albarán"
        Me.LblAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaAlmacen
        '
        Me.CmdBuscaAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaAlmacen.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaAlmacen.Location = New System.Drawing.Point(301, 21)
        Me.CmdBuscaAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdBuscaAlmacen.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaAlmacen.Name = "CmdBuscaAlmacen"
        Me.CmdBuscaAlmacen.Size = New System.Drawing.Size(20, 21)
        Me.CmdBuscaAlmacen.TabIndex = 6
        Me.CmdBuscaAlmacen.TextBox = Me.TxtAlmacen
        Me.MainToolTip.SetToolTip(Me.CmdBuscaAlmacen, "Seleccione el Código del Almacén")
        '
        'TxtAlmacen
        '
        Me.TxtAlmacen.AutoFill = True
        Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacen.DataBaseField = ""
        Me.TxtAlmacen.DataBaseValue = ""
        Me.TxtAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacen.Location = New System.Drawing.Point(233, 21)
        Me.TxtAlmacen.MaxLength = 2
        Me.TxtAlmacen.Name = "TxtAlmacen"
        Me.TxtAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreAlmacen
        Me.TxtAlmacen.RelatedFields.Add(FieldRelation1)
        Me.TxtAlmacen.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacen.Size = New System.Drawing.Size(64, 20)
        Me.TxtAlmacen.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Código del Almacén")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'TxtAlbaran
        '
        Me.TxtAlbaran.AcceptsReturn = False
        Me.TxtAlbaran.AcceptsTab = False
        Me.TxtAlbaran.AutoCompleteCustomSource = False
        Me.TxtAlbaran.AutoCompleteMode = False
        Me.TxtAlbaran.AutoCompleteSource = False
        Me.TxtAlbaran.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAlbaran.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlbaran.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlbaran.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlbaran.Lines = False
        Me.TxtAlbaran.Location = New System.Drawing.Point(3, 21)
        Me.TxtAlbaran.MaxLength = 10
        Me.TxtAlbaran.Name = "TxtAlbaran"
        Me.TxtAlbaran.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAlbaran.ScrollBars = False
        Me.TxtAlbaran.Size = New System.Drawing.Size(104, 20)
        Me.TxtAlbaran.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlbaran, "Número del Albarán")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(113, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 18)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(113, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de Emisión del Albarán")
        '
        'LblAlmacen
        '
        Me.LblAlmacen.AutoSize = True
        Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacen.Location = New System.Drawing.Point(233, 0)
        Me.LblAlmacen.Name = "LblAlmacen"
        Me.LblAlmacen.Size = New System.Drawing.Size(64, 18)
        Me.LblAlmacen.TabIndex = 4
        Me.LblAlmacen.Text = "Almacén"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmacen
        '
        Me.LblNombreAlmacen.AutoSize = True
        Me.LblNombreAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmacen.Location = New System.Drawing.Point(327, 0)
        Me.LblNombreAlmacen.Name = "LblNombreAlmacen"
        Me.LblNombreAlmacen.Size = New System.Drawing.Size(273, 18)
        Me.LblNombreAlmacen.TabIndex = 7
        Me.LblNombreAlmacen.Text = "Descripción"
        Me.LblNombreAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.ColumnCount = 3
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.TxtNombreComercial, 2, 1)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 1, 1)
        Me.Row02.Controls.Add(Me.LblNombreComercial, 2, 0)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 1, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 48)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(603, 48)
        Me.Row02.TabIndex = 1
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(84, 18)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = ""
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnly = True
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(84, 20)
        Me.TxtCliente.TabIndex = 1
        Me.TxtCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(349, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(251, 18)
        Me.LblNombreComercial.TabIndex = 4
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(93, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(250, 18)
        Me.LblNombreFiscal.TabIndex = 2
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayOutAlbaranes
        '
        Me.LayOutAlbaranes.ColumnCount = 1
        Me.LayOutAlbaranes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayOutAlbaranes.Controls.Add(Me.LstPreview, 0, 1)
        Me.LayOutAlbaranes.Controls.Add(Me.DgvTitle1, 0, 0)
        Me.LayOutAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayOutAlbaranes.Location = New System.Drawing.Point(606, 3)
        Me.LayOutAlbaranes.Name = "LayOutAlbaranes"
        Me.LayOutAlbaranes.RowCount = 2
        Me.MainLayout.SetRowSpan(Me.LayOutAlbaranes, 4)
        Me.LayOutAlbaranes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayOutAlbaranes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayOutAlbaranes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LayOutAlbaranes.Size = New System.Drawing.Size(397, 190)
        Me.LayOutAlbaranes.TabIndex = 4
        '
        'LstPreview
        '
        Me.LstPreview.AllowRemove = False
        Me.LstPreview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClAlbaranPedidos, Me.ClAlbaranImporte, Me.ClAlbaranAnticipo, Me.ClAlbaranDtoGen, Me.ClAlbaranDtoPp, Me.ClAlbaranRappel, Me.ClAlbaranBase, Me.ClAlbaranImpuesto})
        Me.LstPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPreview.FullRowSelect = True
        Me.LstPreview.HideSelection = False
        Me.LstPreview.Location = New System.Drawing.Point(3, 21)
        Me.LstPreview.MultiSelect = False
        Me.LstPreview.Name = "LstPreview"
        Me.LstPreview.Size = New System.Drawing.Size(391, 166)
        Me.LstPreview.TabIndex = 1
        Me.LstPreview.TabStop = False
        Me.LstPreview.UseCompatibleStateImageBehavior = False
        Me.LstPreview.View = System.Windows.Forms.View.Details
        '
        'ClAlbaranPedidos
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranPedidos, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranPedidos, "String")
        Me.ClAlbaranPedidos.Text = "Pedidos incluidos"
        '
        'ClAlbaranImporte
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranImporte, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranImporte, "Decimal")
        Me.ClAlbaranImporte.Text = "Importe Albarán"
        Me.ClAlbaranImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAlbaranAnticipo
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranAnticipo, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranAnticipo, "Decimal")
        Me.ClAlbaranAnticipo.Text = "Anticipos"
        Me.ClAlbaranAnticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAlbaranDtoGen
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranDtoGen, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranDtoGen, "Decimal")
        Me.ClAlbaranDtoGen.Text = "%Dto Gen"
        Me.ClAlbaranDtoGen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAlbaranDtoPp
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranDtoPp, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranDtoPp, "Decimal")
        Me.ClAlbaranDtoPp.Text = "%Dto pp"
        Me.ClAlbaranDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAlbaranRappel
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranRappel, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranRappel, "Decimal")
        Me.ClAlbaranRappel.Text = "%Rappel"
        Me.ClAlbaranRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAlbaranBase
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranBase, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranBase, "Decimal")
        Me.ClAlbaranBase.Text = "Base Imponible"
        Me.ClAlbaranBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAlbaranImpuesto
        '
        Me.LstPreview.SetHeaderToolTip(Me.ClAlbaranImpuesto, "")
        Me.LstPreview.SetSortDataType(Me.ClAlbaranImpuesto, "Decimal")
        Me.ClAlbaranImpuesto.Text = "Impuestos"
        Me.ClAlbaranImpuesto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvTitle1
        '
        Me.DgvTitle1.AutoSize = True
        Me.DgvTitle1.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitle1.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitle1.Location = New System.Drawing.Point(3, 0)
        Me.DgvTitle1.Name = "DgvTitle1"
        Me.DgvTitle1.Size = New System.Drawing.Size(391, 18)
        Me.DgvTitle1.TabIndex = 0
        Me.DgvTitle1.Text = "Previsión de albaranes a generar"
        Me.DgvTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StripDatos
        '
        Me.StripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.StripDatos.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdVolver, Me.CmdFinalizar, Me.CmdAll, Me.CmdNone, Me.CmdUdsAlmacen, Me.ToolStripSeparator1, Me.CmdLotear, Me.CmdFilter})
        Me.StripDatos.Location = New System.Drawing.Point(0, 0)
        Me.StripDatos.Name = "StripDatos"
        Me.StripDatos.Padding = New System.Windows.Forms.Padding(9, 0, 9, 0)
        Me.StripDatos.Size = New System.Drawing.Size(1030, 31)
        Me.StripDatos.TabIndex = 0
        Me.StripDatos.Text = "Barra Tareas"
        '
        'CmdVolver
        '
        Me.CmdVolver.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdVolver.Image = My.Resources.Resources.Previous
        Me.CmdVolver.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdVolver.Name = "CmdVolver"
        Me.CmdVolver.Size = New System.Drawing.Size(67, 28)
        Me.CmdVolver.Text = "Volver"
        Me.CmdVolver.ToolTipText = "Vuelve a la ventana de selección de pedido"
        '
        'CmdFinalizar
        '
        Me.CmdFinalizar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdFinalizar.Image = My.Resources.Resources.Tareas
        Me.CmdFinalizar.Name = "CmdFinalizar"
        Me.CmdFinalizar.Size = New System.Drawing.Size(120, 28)
        Me.CmdFinalizar.Text = "Generar Albarán"
        Me.CmdFinalizar.ToolTipText = "Genera el albaran (o albaranes) según los artículos seleccionados (F5)"
        '
        'CmdAll
        '
        Me.CmdAll.Image = My.Resources.Resources.Tareas
        Me.CmdAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdAll.Name = "CmdAll"
        Me.CmdAll.Size = New System.Drawing.Size(92, 28)
        Me.CmdAll.Text = "Llenar uds."
        Me.CmdAll.ToolTipText = "LLena las unidades a servir con las unidades pendientes (F8)"
        '
        'CmdNone
        '
        Me.CmdNone.Image = My.Resources.Resources.Tareas2
        Me.CmdNone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdNone.Name = "CmdNone"
        Me.CmdNone.Size = New System.Drawing.Size(92, 28)
        Me.CmdNone.Text = "Vaciar Uds."
        Me.CmdNone.ToolTipText = "Limpia el contenido de la columna Uds a Servir (F4)"
        '
        'CmdUdsAlmacen
        '
        Me.CmdUdsAlmacen.Image = My.Resources.Resources.almacen
        Me.CmdUdsAlmacen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdUdsAlmacen.Name = "CmdUdsAlmacen"
        Me.CmdUdsAlmacen.Size = New System.Drawing.Size(124, 28)
        Me.CmdUdsAlmacen.Text = "Uds. en Almacén"
        Me.CmdUdsAlmacen.ToolTipText = "Rellena la columna Uds a Servir con la cantidad máxima disponible en el almacén h" &
            "asta cubrir las unidades pendientes. (CRLT + F8)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdLotear
        '
        Me.CmdLotear.Image = My.Resources.Resources.Favorites
        Me.CmdLotear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdLotear.Name = "CmdLotear"
        Me.CmdLotear.Size = New System.Drawing.Size(114, 28)
        Me.CmdLotear.Text = "Lotear y Ubicar"
        Me.CmdLotear.ToolTipText = resources.GetString("CmdLotear.ToolTipText")
        '
        'CmdFilter
        '
        Me.CmdFilter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsLineasTodas, Me.TsLineasPendientes})
        Me.CmdFilter.Image = My.Resources.Resources.Filter
        Me.CmdFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdFilter.Name = "CmdFilter"
        Me.CmdFilter.Size = New System.Drawing.Size(74, 28)
        Me.CmdFilter.Text = "Filtrar"
        Me.CmdFilter.ToolTipText = "Limpia el contenido de la columna Uds a Servir (F4)"
        '
        'TsLineasTodas
        '
        Me.TsLineasTodas.Name = "TsLineasTodas"
        Me.TsLineasTodas.Size = New System.Drawing.Size(213, 22)
        Me.TsLineasTodas.Text = "Todas las lineas"
        '
        'TsLineasPendientes
        '
        Me.TsLineasPendientes.Name = "TsLineasPendientes"
        Me.TsLineasPendientes.Size = New System.Drawing.Size(213, 22)
        Me.TsLineasPendientes.Text = "Lineas con uds pendientes"
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AllowUserToAddRows = False
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Complete
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.CldPedido)
        Me.DgvArticulos.Columns.Add(Me.ClSortIndex)
        Me.DgvArticulos.Columns.Add(Me.CldLineaPedido)
        Me.DgvArticulos.Columns.Add(Me.CldArticulo)
        Me.DgvArticulos.Columns.Add(Me.CldDescripción)
        Me.DgvArticulos.Columns.Add(Me.ClIDVariante)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClUdMedida)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClFechaCad)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacion)
        Me.DgvArticulos.Columns.Add(Me.CldUdsPedido)
        Me.DgvArticulos.Columns.Add(Me.CldUdsServido)
        Me.DgvArticulos.Columns.Add(Me.CldUdsPendiente)
        Me.DgvArticulos.Columns.Add(Me.CldUdsServir)
        Me.DgvArticulos.Columns.Add(Me.CldPvp)
        Me.DgvArticulos.Columns.Add(Me.CldDto1)
        Me.DgvArticulos.Columns.Add(Me.CldDto2)
        Me.DgvArticulos.Columns.Add(Me.CldDto3)
        Me.DgvArticulos.Columns.Add(Me.CldImporte)
        Me.DgvArticulos.Columns.Add(Me.CldIVA)
        Me.DgvArticulos.Columns.Add(Me.CldPortes)
        Me.DgvArticulos.Columns.Add(Me.CldNeto)
        Me.DgvArticulos.Columns.Add(Me.CldCoste)
        Me.DgvArticulos.Columns.Add(Me.ClChecksum)
        Me.DgvArticulos.Columns.Add(Me.ClCancelado)
        Me.DgvArticulos.DataTable = Nothing
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Complete
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(12, 236)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.InsideVerticalFlat
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1006, 256)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículos")
        '
        'CldPedido
        '
        Me.CldPedido.ButtonImage = Nothing
        Me.CldPedido.ColumnTitle = "Nº Pedido"
        Me.CldPedido.DataBaseField = Nothing
        Me.CldPedido.DataTable = Nothing
        Me.CldPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldPedido.DefaultCellStyle.Font = Nothing
        Me.CldPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldPedido.FillWeight = CType(100, Byte)
        Me.CldPedido.Name = "CldPedido"
        Me.CldPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CldPedido.ReadOnly = True
        Me.CldPedido.RelatedForm = Nothing
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.CldPedido.SummaryCell = DGVTextBoxCell6
        Me.CldPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldPedido.SummaryCellStyle.Font = Nothing
        Me.CldPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldPedido.ToolTipText = "Número de pedido de origen"
        Me.CldPedido.Width = 80
        '
        'ClSortIndex
        '
        Me.ClSortIndex.ButtonImage = Nothing
        Me.ClSortIndex.ColumnTitle = "Orden"
        Me.ClSortIndex.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClSortIndex.DataBaseField = Nothing
        Me.ClSortIndex.Decimals = CType(0, Byte)
        Me.ClSortIndex.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSortIndex.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSortIndex.DefaultCellStyle.Font = Nothing
        Me.ClSortIndex.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSortIndex.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSortIndex.FillWeight = CType(100, Byte)
        Me.ClSortIndex.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClSortIndex.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClSortIndex.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSortIndex.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSortIndex.Name = "ClSortIndex"
        Me.ClSortIndex.ReadOnly = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClSortIndex.SummaryCell = DgvNumericCell1
        Me.ClSortIndex.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSortIndex.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSortIndex.SummaryCellStyle.Font = Nothing
        Me.ClSortIndex.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSortIndex.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSortIndex.ToolTipText = "Número de orden en que fue grabada la linea dentro del pedido"
        Me.ClSortIndex.Width = 60
        '
        'CldLineaPedido
        '
        Me.CldLineaPedido.ButtonImage = Nothing
        Me.CldLineaPedido.ColumnTitle = "DgvTextBoxColumn1"
        Me.CldLineaPedido.DataBaseField = Nothing
        Me.CldLineaPedido.DataTable = Nothing
        Me.CldLineaPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldLineaPedido.DefaultCellStyle.Font = Nothing
        Me.CldLineaPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldLineaPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldLineaPedido.FillWeight = CType(100, Byte)
        Me.CldLineaPedido.Name = "CldLineaPedido"
        Me.CldLineaPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CldLineaPedido.RelatedForm = Nothing
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.CldLineaPedido.SummaryCell = DGVTextBoxCell5
        Me.CldLineaPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldLineaPedido.SummaryCellStyle.Font = Nothing
        Me.CldLineaPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldLineaPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldLineaPedido.ToolTipText = Nothing
        Me.CldLineaPedido.Visible = False
        '
        'CldArticulo
        '
        Me.CldArticulo.ButtonImage = Nothing
        Me.CldArticulo.ColumnTitle = "Artículo"
        Me.CldArticulo.DataBaseField = Nothing
        Me.CldArticulo.DataTable = Nothing
        Me.CldArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldArticulo.DefaultCellStyle.Font = Nothing
        Me.CldArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldArticulo.FillWeight = CType(100, Byte)
        Me.CldArticulo.Name = "CldArticulo"
        Me.CldArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CldArticulo.ReadOnly = True
        Me.CldArticulo.RelatedForm = Nothing
        Me.CldArticulo.ShowSummaryCell = True
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.CldArticulo.SummaryCell = DGVTextBoxCell2
        Me.CldArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldArticulo.SummaryCellStyle.Font = Nothing
        Me.CldArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldArticulo.ToolTipText = "Código de artículo"
        Me.CldArticulo.Width = 80
        '
        'CldDescripción
        '
        Me.CldDescripción.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Header
        Me.CldDescripción.ButtonImage = Nothing
        Me.CldDescripción.ColumnTitle = "Descripción"
        Me.CldDescripción.DataBaseField = Nothing
        Me.CldDescripción.DataTable = Nothing
        Me.CldDescripción.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDescripción.DefaultCellStyle.Font = Nothing
        Me.CldDescripción.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDescripción.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDescripción.FillWeight = CType(100, Byte)
        Me.CldDescripción.MinimumWidth = 150
        Me.CldDescripción.Name = "CldDescripción"
        Me.CldDescripción.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CldDescripción.ReadOnly = True
        Me.CldDescripción.RelatedForm = Nothing
        Me.CldDescripción.ShowSummaryCell = True
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.CldDescripción.SummaryCell = DGVTextBoxCell3
        Me.CldDescripción.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDescripción.SummaryCellStyle.Font = Nothing
        Me.CldDescripción.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDescripción.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDescripción.ToolTipText = "Descripción del artículo"
        Me.CldDescripción.Width = 150
        '
        'ClIDVariante
        '
        Me.ClIDVariante.ButtonImage = Nothing
        Me.ClIDVariante.ColumnTitle = "Id Variante"
        Me.ClIDVariante.DataBaseField = Nothing
        Me.ClIDVariante.DataTable = Nothing
        Me.ClIDVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIDVariante.DefaultCellStyle.Font = Nothing
        Me.ClIDVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIDVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIDVariante.FillWeight = CType(100, Byte)
        Me.ClIDVariante.Name = "ClIDVariante"
        Me.ClIDVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIDVariante.ReadOnly = True
        Me.ClIDVariante.RelatedForm = Nothing
        DGVTextBoxCell7.DataTable = Nothing
        DGVTextBoxCell7.DataValue = ""
        DGVTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell7.ShowButton = False
        Me.ClIDVariante.SummaryCell = DGVTextBoxCell7
        Me.ClIDVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIDVariante.SummaryCellStyle.Font = Nothing
        Me.ClIDVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIDVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIDVariante.ToolTipText = Nothing
        Me.ClIDVariante.Visible = False
        '
        'ClVariante
        '
        Me.ClVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Header
        Me.ClVariante.ButtonImage = Nothing
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = Nothing
        Me.ClVariante.DataTable = Nothing
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(70, Byte)
        Me.ClVariante.MinimumWidth = 150
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClVariante.ReadOnly = True
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowSummaryCell = True
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClVariante.SummaryCell = DGVTextBoxCell4
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = Nothing
        Me.ClVariante.Width = 150
        '
        'ClUdMedida
        '
        Me.ClUdMedida.ButtonImage = Nothing
        Me.ClUdMedida.ColumnTitle = "Ud. Medida"
        Me.ClUdMedida.ContentType = Pribeza.WinForms.DbContentType.StringValue
        Me.ClUdMedida.DataBaseField = Nothing
        Me.ClUdMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DefaultCellStyle.Font = Nothing
        Me.ClUdMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUdMedida.FillWeight = CType(100, Byte)
        Me.ClUdMedida.Name = "ClUdMedida"
        Me.ClUdMedida.ReadOnly = True
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClUdMedida.SummaryCell = DGVComboBoxCell1
        Me.ClUdMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.SummaryCellStyle.Font = Nothing
        Me.ClUdMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.ToolTipText = "Unidad de medida del producto"
        '
        'ClAlmacen
        '
        Me.ClAlmacen.AutoFill = True
        Me.ClAlmacen.ButtonImage = My.Resources.Resources.Magnify
        Me.ClAlmacen.ColumnTitle = "Almacén"
        Me.ClAlmacen.DataBaseField = Nothing
        Me.ClAlmacen.DataTable = Nothing
        Me.ClAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.FillWeight = CType(100, Byte)
        Me.ClAlmacen.IsRequired = True
        Me.ClAlmacen.MaxLenght = 2
        Me.ClAlmacen.Name = "ClAlmacen"
        Me.ClAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClAlmacen.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.ClAlmacen.ShowButton = True
        DGVTextBoxCell10.DataTable = Nothing
        DGVTextBoxCell10.DataValue = ""
        DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell10.ShowButton = False
        Me.ClAlmacen.SummaryCell = DGVTextBoxCell10
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = "Código de almacén"
        Me.ClAlmacen.Width = 65
        '
        'ClLote
        '
        Me.ClLote.ButtonImage = My.Resources.Resources.FullView_16x16
        Me.ClLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClLote.ColumnTitle = "Nº Lote"
        Me.ClLote.DataBaseField = Nothing
        Me.ClLote.DataTable = Nothing
        Me.ClLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.Font = Nothing
        Me.ClLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.FillWeight = CType(100, Byte)
        Me.ClLote.Name = "ClLote"
        Me.ClLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClLote.RelatedForm = Nothing
        Me.ClLote.ShowButton = True
        DGVTextBoxCell11.DataTable = Nothing
        DGVTextBoxCell11.DataValue = ""
        DGVTextBoxCell11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell11.ShowButton = False
        Me.ClLote.SummaryCell = DGVTextBoxCell11
        Me.ClLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.Font = Nothing
        Me.ClLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.ToolTipText = "Número de lote"
        Me.ClLote.Width = 120
        '
        'ClFechaCad
        '
        Me.ClFechaCad.ButtonImage = Nothing
        Me.ClFechaCad.ColumnTitle = "Fecha Caducidad"
        Me.ClFechaCad.DataBaseField = Nothing
        Me.ClFechaCad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaCad.DefaultCellStyle.Font = Nothing
        Me.ClFechaCad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaCad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaCad.FillWeight = CType(100, Byte)
        Me.ClFechaCad.Name = "ClFechaCad"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClFechaCad.SummaryCell = DGVDatePickerCell1
        Me.ClFechaCad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaCad.SummaryCellStyle.Font = Nothing
        Me.ClFechaCad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaCad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaCad.ToolTipText = "Fecha de Caducidad"
        '
        'ClUbicacion
        '
        Me.ClUbicacion.ButtonImage = My.Resources.Resources.FullView_16x16
        Me.ClUbicacion.ColumnTitle = "Ubicación"
        Me.ClUbicacion.DataBaseField = Nothing
        Me.ClUbicacion.DataTable = Nothing
        Me.ClUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.Font = Nothing
        Me.ClUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.FillWeight = CType(100, Byte)
        Me.ClUbicacion.Name = "ClUbicacion"
        Me.ClUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacion.RelatedForm = Nothing
        Me.ClUbicacion.ShowButton = True
        DGVTextBoxCell12.DataTable = Nothing
        DGVTextBoxCell12.DataValue = ""
        DGVTextBoxCell12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell12.ShowButton = False
        Me.ClUbicacion.SummaryCell = DGVTextBoxCell12
        Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.Font = Nothing
        Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.ToolTipText = Nothing
        Me.ClUbicacion.Width = 90
        '
        'CldUdsPedido
        '
        Me.CldUdsPedido.ButtonImage = Nothing
        Me.CldUdsPedido.ColumnTitle = "Uds Pedidas"
        Me.CldUdsPedido.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldUdsPedido.DataBaseField = Nothing
        Me.CldUdsPedido.Decimals = CType(0, Byte)
        Me.CldUdsPedido.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsPedido.DefaultCellStyle.Font = Nothing
        Me.CldUdsPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsPedido.FillWeight = CType(100, Byte)
        Me.CldUdsPedido.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsPedido.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsPedido.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldUdsPedido.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldUdsPedido.Name = "CldUdsPedido"
        Me.CldUdsPedido.ReadOnly = True
        Me.CldUdsPedido.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell2.ShowButton = False
        Me.CldUdsPedido.SummaryCell = DgvNumericCell2
        Me.CldUdsPedido.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsPedido.SummaryCellStyle.Font = Nothing
        Me.CldUdsPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsPedido.ToolTipText = "Unidades pedidas"
        Me.CldUdsPedido.Width = 80
        '
        'CldUdsServido
        '
        Me.CldUdsServido.ButtonImage = Nothing
        Me.CldUdsServido.ColumnTitle = "Uds Servidas"
        Me.CldUdsServido.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldUdsServido.DataBaseField = Nothing
        Me.CldUdsServido.Decimals = CType(0, Byte)
        Me.CldUdsServido.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsServido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsServido.DefaultCellStyle.Font = Nothing
        Me.CldUdsServido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsServido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsServido.FillWeight = CType(100, Byte)
        Me.CldUdsServido.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsServido.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsServido.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldUdsServido.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldUdsServido.Name = "CldUdsServido"
        Me.CldUdsServido.ReadOnly = True
        Me.CldUdsServido.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell3.ShowButton = False
        Me.CldUdsServido.SummaryCell = DgvNumericCell3
        Me.CldUdsServido.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsServido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsServido.SummaryCellStyle.Font = Nothing
        Me.CldUdsServido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsServido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsServido.ToolTipText = "Unidades ya servidas"
        Me.CldUdsServido.Width = 80
        '
        'CldUdsPendiente
        '
        Me.CldUdsPendiente.ButtonImage = Nothing
        Me.CldUdsPendiente.ColumnTitle = "Uds Pdtes."
        Me.CldUdsPendiente.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldUdsPendiente.DataBaseField = Nothing
        Me.CldUdsPendiente.Decimals = CType(0, Byte)
        Me.CldUdsPendiente.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsPendiente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsPendiente.DefaultCellStyle.Font = Nothing
        Me.CldUdsPendiente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsPendiente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsPendiente.FillWeight = CType(100, Byte)
        Me.CldUdsPendiente.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldUdsPendiente.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsPendiente.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldUdsPendiente.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldUdsPendiente.Name = "CldUdsPendiente"
        Me.CldUdsPendiente.ReadOnly = True
        Me.CldUdsPendiente.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.CldUdsPendiente.SummaryCell = DgvNumericCell4
        Me.CldUdsPendiente.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsPendiente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsPendiente.SummaryCellStyle.Font = Nothing
        Me.CldUdsPendiente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsPendiente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsPendiente.ToolTipText = "Unidades pendientes de servir"
        Me.CldUdsPendiente.Width = 80
        '
        'CldUdsServir
        '
        Me.CldUdsServir.ButtonImage = Nothing
        Me.CldUdsServir.ColumnTitle = "Servir"
        Me.CldUdsServir.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldUdsServir.DataBaseField = Nothing
        Me.CldUdsServir.Decimals = CType(0, Byte)
        Me.CldUdsServir.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsServir.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsServir.DefaultCellStyle.Font = Nothing
        Me.CldUdsServir.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsServir.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsServir.FillWeight = CType(100, Byte)
        Me.CldUdsServir.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsServir.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldUdsServir.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldUdsServir.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldUdsServir.Name = "CldUdsServir"
        Me.CldUdsServir.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell5.ShowButton = False
        Me.CldUdsServir.SummaryCell = DgvNumericCell5
        Me.CldUdsServir.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldUdsServir.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldUdsServir.SummaryCellStyle.Font = Nothing
        Me.CldUdsServir.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldUdsServir.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldUdsServir.ToolTipText = "Unidades que se servirán en  este albarán"
        Me.CldUdsServir.Width = 80
        '
        'CldPvp
        '
        Me.CldPvp.ButtonImage = Nothing
        Me.CldPvp.ColumnTitle = "Precio"
        Me.CldPvp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldPvp.DataBaseField = Nothing
        Me.CldPvp.Decimals = CType(0, Byte)
        Me.CldPvp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldPvp.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldPvp.DefaultCellStyle.Font = Nothing
        Me.CldPvp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldPvp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldPvp.FillWeight = CType(100, Byte)
        Me.CldPvp.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldPvp.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldPvp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldPvp.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldPvp.Name = "CldPvp"
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        Me.CldPvp.SummaryCell = DgvNumericCell6
        Me.CldPvp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldPvp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldPvp.SummaryCellStyle.Font = Nothing
        Me.CldPvp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldPvp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldPvp.ToolTipText = "Precio unitario del producto"
        Me.CldPvp.Width = 80
        '
        'CldDto1
        '
        Me.CldDto1.ButtonImage = Nothing
        Me.CldDto1.ColumnTitle = "Dto1"
        Me.CldDto1.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldDto1.DataBaseField = Nothing
        Me.CldDto1.Decimals = CType(2, Byte)
        Me.CldDto1.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldDto1.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDto1.DefaultCellStyle.Font = Nothing
        Me.CldDto1.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDto1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDto1.FillWeight = CType(100, Byte)
        Me.CldDto1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CldDto1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CldDto1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldDto1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldDto1.Name = "CldDto1"
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.CldDto1.SummaryCell = DgvNumericCell7
        Me.CldDto1.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldDto1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDto1.SummaryCellStyle.Font = Nothing
        Me.CldDto1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDto1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDto1.ToolTipText = "Descuento 1"
        Me.CldDto1.Width = 50
        '
        'CldDto2
        '
        Me.CldDto2.ButtonImage = Nothing
        Me.CldDto2.ColumnTitle = "Dto2"
        Me.CldDto2.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldDto2.DataBaseField = Nothing
        Me.CldDto2.Decimals = CType(2, Byte)
        Me.CldDto2.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldDto2.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDto2.DefaultCellStyle.Font = Nothing
        Me.CldDto2.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDto2.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDto2.FillWeight = CType(100, Byte)
        Me.CldDto2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CldDto2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CldDto2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldDto2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldDto2.Name = "CldDto2"
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(0, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.ShowButton = False
        Me.CldDto2.SummaryCell = DgvNumericCell8
        Me.CldDto2.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldDto2.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDto2.SummaryCellStyle.Font = Nothing
        Me.CldDto2.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDto2.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDto2.ToolTipText = "Descuento 2"
        Me.CldDto2.Width = 50
        '
        'CldDto3
        '
        Me.CldDto3.ButtonImage = Nothing
        Me.CldDto3.ColumnTitle = "Dto3"
        Me.CldDto3.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldDto3.DataBaseField = Nothing
        Me.CldDto3.Decimals = CType(2, Byte)
        Me.CldDto3.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldDto3.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDto3.DefaultCellStyle.Font = Nothing
        Me.CldDto3.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDto3.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDto3.FillWeight = CType(100, Byte)
        Me.CldDto3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CldDto3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CldDto3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldDto3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldDto3.Name = "CldDto3"
        DgvNumericCell9.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.Decimals = CType(0, Byte)
        DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.ShowButton = False
        Me.CldDto3.SummaryCell = DgvNumericCell9
        Me.CldDto3.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldDto3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldDto3.SummaryCellStyle.Font = Nothing
        Me.CldDto3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldDto3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldDto3.ToolTipText = "Descuento 3"
        Me.CldDto3.Width = 50
        '
        'CldImporte
        '
        Me.CldImporte.ButtonImage = Nothing
        Me.CldImporte.ColumnTitle = "Importe"
        Me.CldImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldImporte.DataBaseField = Nothing
        Me.CldImporte.Decimals = CType(2, Byte)
        Me.CldImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldImporte.DefaultCellStyle.Font = Nothing
        Me.CldImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldImporte.FillWeight = CType(100, Byte)
        Me.CldImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CldImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldImporte.Name = "CldImporte"
        Me.CldImporte.ReadOnly = True
        Me.CldImporte.ShowSummaryCell = True
        DgvNumericCell10.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.Decimals = CType(2, Byte)
        DgvNumericCell10.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell10.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell10.ShowButton = False
        Me.CldImporte.SummaryCell = DgvNumericCell10
        Me.CldImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldImporte.SummaryCellStyle.Font = Nothing
        Me.CldImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldImporte.ToolTipText = "Importe Neto de la linea"
        '
        'CldIVA
        '
        Me.CldIVA.ButtonImage = Nothing
        Me.CldIVA.ColumnTitle = "Tipo IVA"
        Me.CldIVA.DataBaseField = Nothing
        Me.CldIVA.DataTable = Nothing
        Me.CldIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldIVA.DefaultCellStyle.Font = Nothing
        Me.CldIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldIVA.FillWeight = CType(100, Byte)
        Me.CldIVA.Name = "CldIVA"
        Me.CldIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CldIVA.RelatedForm = Nothing
        DGVTextBoxCell13.DataTable = Nothing
        DGVTextBoxCell13.DataValue = ""
        DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell13.ShowButton = False
        Me.CldIVA.SummaryCell = DGVTextBoxCell13
        Me.CldIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldIVA.SummaryCellStyle.Font = Nothing
        Me.CldIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldIVA.ToolTipText = "Código de IVA que se aplica"
        Me.CldIVA.Visible = False
        '
        'CldPortes
        '
        Me.CldPortes.ButtonImage = Nothing
        Me.CldPortes.ColumnTitle = "DgvNumericColumn1"
        Me.CldPortes.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldPortes.DataBaseField = Nothing
        Me.CldPortes.Decimals = CType(2, Byte)
        Me.CldPortes.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldPortes.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldPortes.DefaultCellStyle.Font = Nothing
        Me.CldPortes.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldPortes.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldPortes.FillWeight = CType(100, Byte)
        Me.CldPortes.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldPortes.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldPortes.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldPortes.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldPortes.Name = "CldPortes"
        DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.Decimals = CType(0, Byte)
        DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.ShowButton = False
        Me.CldPortes.SummaryCell = DgvNumericCell11
        Me.CldPortes.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldPortes.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldPortes.SummaryCellStyle.Font = Nothing
        Me.CldPortes.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldPortes.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldPortes.ToolTipText = "Importe de reparto de los portes"
        Me.CldPortes.Visible = False
        '
        'CldNeto
        '
        Me.CldNeto.ButtonImage = Nothing
        Me.CldNeto.ColumnTitle = "DgvNumericColumn2"
        Me.CldNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldNeto.DataBaseField = Nothing
        Me.CldNeto.Decimals = CType(2, Byte)
        Me.CldNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldNeto.DefaultCellStyle.Font = Nothing
        Me.CldNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldNeto.FillWeight = CType(100, Byte)
        Me.CldNeto.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldNeto.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldNeto.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldNeto.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldNeto.Name = "CldNeto"
        DgvNumericCell12.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.Decimals = CType(0, Byte)
        DgvNumericCell12.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell12.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.ShowButton = False
        Me.CldNeto.SummaryCell = DgvNumericCell12
        Me.CldNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldNeto.SummaryCellStyle.Font = Nothing
        Me.CldNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldNeto.ToolTipText = "Neto de la linea (descontados los descuentos de cabecera)"
        Me.CldNeto.Visible = False
        '
        'CldCoste
        '
        Me.CldCoste.ButtonImage = Nothing
        Me.CldCoste.ColumnTitle = "ClCoste"
        Me.CldCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CldCoste.DataBaseField = Nothing
        Me.CldCoste.Decimals = CType(2, Byte)
        Me.CldCoste.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldCoste.DefaultCellStyle.Font = Nothing
        Me.CldCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldCoste.FillWeight = CType(100, Byte)
        Me.CldCoste.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldCoste.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CldCoste.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CldCoste.Name = "CldCoste"
        Me.CldCoste.ReadOnly = True
        DgvNumericCell13.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.Decimals = CType(0, Byte)
        DgvNumericCell13.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell13.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell13.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.ShowButton = False
        Me.CldCoste.SummaryCell = DgvNumericCell13
        Me.CldCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CldCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CldCoste.SummaryCellStyle.Font = Nothing
        Me.CldCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CldCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CldCoste.ToolTipText = Nothing
        Me.CldCoste.Visible = False
        '
        'ClChecksum
        '
        Me.ClChecksum.ButtonImage = Nothing
        Me.ClChecksum.ColumnTitle = "DgvNumericColumn1"
        Me.ClChecksum.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClChecksum.DataBaseField = Nothing
        Me.ClChecksum.Decimals = CType(0, Byte)
        Me.ClChecksum.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClChecksum.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClChecksum.DefaultCellStyle.Font = Nothing
        Me.ClChecksum.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClChecksum.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClChecksum.FillWeight = CType(100, Byte)
        Me.ClChecksum.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClChecksum.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClChecksum.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClChecksum.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClChecksum.Name = "ClChecksum"
        DgvNumericCell14.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.Decimals = CType(0, Byte)
        DgvNumericCell14.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell14.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell14.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.ShowButton = False
        Me.ClChecksum.SummaryCell = DgvNumericCell14
        Me.ClChecksum.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClChecksum.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClChecksum.SummaryCellStyle.Font = Nothing
        Me.ClChecksum.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClChecksum.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClChecksum.ToolTipText = Nothing
        Me.ClChecksum.Visible = False
        '
        'ClCancelado
        '
        Me.ClCancelado.ButtonImage = Nothing
        Me.ClCancelado.ColumnTitle = "DgvCheckBoxColumn1"
        Me.ClCancelado.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClCancelado.DataBaseField = Nothing
        Me.ClCancelado.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClCancelado.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCancelado.DefaultCellStyle.Font = Nothing
        Me.ClCancelado.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCancelado.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCancelado.FillWeight = CType(100, Byte)
        Me.ClCancelado.Name = "ClCancelado"
        DgvCheckBoxCell1.DataValue = False
        DgvCheckBoxCell1.ShowButton = False
        Me.ClCancelado.SummaryCell = DgvCheckBoxCell1
        Me.ClCancelado.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClCancelado.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCancelado.SummaryCellStyle.Font = Nothing
        Me.ClCancelado.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCancelado.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCancelado.ToolTipText = Nothing
        Me.ClCancelado.Visible = False
        '
        'GbpAlbaran
        '
        Me.GbpAlbaran.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbpAlbaran.Location = New System.Drawing.Point(12, 12)
        Me.GbpAlbaran.Name = "GbpAlbaran"
        Me.GbpAlbaran.Size = New System.Drawing.Size(1015, 119)
        Me.GbpAlbaran.TabIndex = 0
        Me.GbpAlbaran.TabStop = False
        Me.GbpAlbaran.Text = "Datos del nuevo Albarán"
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
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'FrmPasaPedidoVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 501)
        Me.Controls.Add(Me.PnCreaAlbaran)
        Me.Controls.Add(Me.PnSelecciona)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPasaPedidoVenta"
        Me.Text = "Pedidos de Cliente a Albarán"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnSelecciona.ResumeLayout(False)
        Me.PnSelecciona.PerformLayout()
        Me.StripLista.ResumeLayout(False)
        Me.StripLista.PerformLayout()
        Me.PnCreaAlbaran.ResumeLayout(False)
        Me.PnCreaAlbaran.PerformLayout()
        Me.MainLayout.ResumeLayout(False)
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.LayOutAlbaranes.ResumeLayout(False)
        Me.LayOutAlbaranes.PerformLayout()
        Me.StripDatos.ResumeLayout(False)
        Me.StripDatos.PerformLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
