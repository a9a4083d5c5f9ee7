Imports Pribeza
Namespace Movimientos.Almacen
Partial Class FrmRegularizacionesAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()    
        Dim FieldRelation6 As New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation1 As New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As New Pribeza.WinForms.FieldRelation()
        Dim DGVColumnFieldRelation110 As New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell13 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell14 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell15 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation14 As New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation47 As New Pribeza.WinForms.FieldRelation()
        Dim DGVColumnFieldRelation112 As New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell46 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation111 As New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell18 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation115 As New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell24 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As New Pribeza.WinForms.DGVComboBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegularizacionesAlmacen))
        Dim DGVTextBoxCell26 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell1 As New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVTextBoxCell29 As New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell3 As New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell7 As New Pribeza.WinForms.DgvNumericCell()
        Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtNombreOperario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombreAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaV = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaValidez = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtTipo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdBuscaAlmacen = New Pribeza.WinForms.SearchButton()
        Me.LblAlmacenNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOperacio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtOperario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TOperarios = New FENLEREN.Data.Maestros.Otros.Operarios()
        Me.CmdBuscaOperario = New Pribeza.WinForms.SearchButton()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New FENLEREN.Windows.BaseControls.Label()
        Me.TextBox2 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdBuscarTarifa = New Pribeza.WinForms.SearchButton()
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClStockOrd = New Pribeza.WinForms.DGVNumericColumn()
        Me.CLStockReal = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDiferencia = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.TLRegAlm = New FENLEREN.Data.Movimientos.Almacen.LRegularizacionesAlmacen()
        Me.TRegAlm = New FENLEREN.Data.Movimientos.Almacen.RegularizacionesAlmacen()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.LblTitulo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdPrint = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsWizard = New System.Windows.Forms.ToolStripButton()
        Me.TsRecalculo = New System.Windows.Forms.ToolStripButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row05.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtAlmacen
        '
        Me.TxtAlmacen.AutoFill = True
        Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacen.DataBaseField = "Almacen"
        Me.TxtAlmacen.DataBaseValue = CType("", Object)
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
        FieldRelation6.FieldName = "Nombre"
        FieldRelation6.RelatedControl = Me.TxtNombreAlmacen
        Me.TxtAlmacen.RelatedFields.Add(FieldRelation6)
        Me.TxtAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacen.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmacen.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Código del almacén")
        '
        'TxtNombreAlmacen
        '
        Me.TxtNombreAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.DataBaseField = Nothing
        Me.TxtNombreAlmacen.DataBaseValue = CType("", Object)
        Me.TxtNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmacen.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreAlmacen.Name = "TxtNombreAlmacen"
        Me.TxtNombreAlmacen.ReadOnly = True
        Me.TxtNombreAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtAlmacen
        Me.TxtNombreAlmacen.RelatedFields.Add(FieldRelation2)
        Me.TxtNombreAlmacen.RelatedForm = Nothing
        Me.TxtNombreAlmacen.RelatedTable = Nothing
        Me.TxtNombreAlmacen.Size = New System.Drawing.Size(486, 20)
        Me.TxtNombreAlmacen.TabIndex = 4
        Me.TxtNombreAlmacen.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmacen, "Descripción del almacén")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'TxtNombreOperario
        '
        Me.TxtNombreOperario.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreOperario.DataBaseField = Nothing
        Me.TxtNombreOperario.DataBaseValue = CType("", Object)
        Me.TxtNombreOperario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreOperario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreOperario.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreOperario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreOperario.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreOperario.Name = "TxtNombreOperario"
        Me.TxtNombreOperario.ReadOnly = True
        Me.TxtNombreOperario.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Nothing
        Me.TxtNombreOperario.RelatedFields.Add(FieldRelation1)
        Me.TxtNombreOperario.RelatedForm = Nothing
        Me.TxtNombreOperario.RelatedTable = Nothing
        Me.TxtNombreOperario.Size = New System.Drawing.Size(486, 20)
        Me.TxtNombreOperario.TabIndex = 4
        Me.TxtNombreOperario.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreOperario, "Nombre del Vendedor")
        '
        'TxtNombreTarifa
        '
        Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = CType("", Object)
        Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Nothing
        Me.TxtNombreTarifa.RelatedFields.Add(FieldRelation3)
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(486, 20)
        Me.TxtNombreTarifa.TabIndex = 4
        Me.TxtNombreTarifa.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTarifa, "Descripción de la  tarifa seleccionada ")
        '
        'ClNombreArticulo
        '
        Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ShrinkAndEnlarge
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
        DGVColumnFieldRelation110.FieldName = Nothing
        DGVColumnFieldRelation110.RelatedColumn = Nothing
        Me.ClNombreArticulo.RelatedFields.Add(DGVColumnFieldRelation110)
        Me.ClNombreArticulo.RelatedForm = Nothing
        DGVTextBoxCell13.DataTable = Nothing
        DGVTextBoxCell13.DataValue = ""
        DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell13.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DGVTextBoxCell13
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo"
        Me.ClNombreArticulo.Width = 170
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ShrinkAndEnlarge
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
        DGVTextBoxCell14.DataTable = Nothing
        DGVTextBoxCell14.DataValue = ""
        DGVTextBoxCell14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell14.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DGVTextBoxCell14
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 120
        '
        'ClNombreAlmacen
        '
        Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ShrinkAndEnlarge
        Me.ClNombreAlmacen.ButtonImage = Nothing
        Me.ClNombreAlmacen.ColumnTitle = "Descripción"
        Me.ClNombreAlmacen.DataBaseField = Nothing
        Me.ClNombreAlmacen.DataTable = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.FillWeight = CType(25, Byte)
        Me.ClNombreAlmacen.MinimumWidth = 120
        Me.ClNombreAlmacen.Name = "ClNombreAlmacen"
        Me.ClNombreAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAlmacen.ReadOnly = True
        Me.ClNombreAlmacen.RelatedForm = Nothing
        DGVTextBoxCell15.DataTable = Nothing
        DGVTextBoxCell15.DataValue = ""
        DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell15.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell15
        Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.ToolTipText = Nothing
        Me.ClNombreAlmacen.Visible = False
        Me.ClNombreAlmacen.Width = 120
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Controls.Add(Me.Row05, 1, 0)
        Me.MainLayout.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.MainLayout.Controls.Add(Me.DgvArticulos, 0, 4)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.Padding = New System.Windows.Forms.Padding(5)
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1215, 604)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 4
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.LblFechaV, 2, 0)
        Me.Row01.Controls.Add(Me.TxtFechaValidez, 2, 1)
        Me.Row01.Controls.Add(Me.TxtTipo, 3, 1)
        Me.Row01.Controls.Add(Me.LblTipo, 3, 0)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(8, 5)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(596, 44)
        Me.Row01.TabIndex = 0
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
        Me.TxtFecha.Location = New System.Drawing.Point(93, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(94, 21)
        Me.TxtFecha.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de la regularización")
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
        Me.LblCodigo.Size = New System.Drawing.Size(84, 15)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Codigo"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = CType(False, Object)
        Me.IdTxt.AcceptsTab = CType(False, Object)
        Me.IdTxt.AutoCompleteCustomSource = CType(False, Object)
        Me.IdTxt.AutoCompleteMode = CType(False, Object)
        Me.IdTxt.AutoCompleteSource = CType(False, Object)
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = CType(False, Object)
        Me.IdTxt.Location = New System.Drawing.Point(3, 21)
        Me.IdTxt.MaxLength = 6
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = CType(False, Object)
        Me.IdTxt.Size = New System.Drawing.Size(84, 20)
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
        Me.LblFecha.Location = New System.Drawing.Point(93, 3)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(94, 15)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaV
        '
        Me.LblFechaV.AutoSize = True
        Me.LblFechaV.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaV.Location = New System.Drawing.Point(193, 3)
        Me.LblFechaV.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFechaV.Name = "LblFechaV"
        Me.LblFechaV.Size = New System.Drawing.Size(94, 15)
        Me.LblFechaV.TabIndex = 4
        Me.LblFechaV.Text = "Fecha Validez"
        Me.LblFechaV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaValidez
        '
        Me.TxtFechaValidez.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValidez.DataBaseField = "FechaValidez"
        Me.TxtFechaValidez.DateValue = Nothing
        Me.TxtFechaValidez.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaValidez.DropDownHeight = 1
        Me.TxtFechaValidez.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValidez.IntegralHeight = False
        Me.TxtFechaValidez.IsRequired = True
        Me.TxtFechaValidez.Location = New System.Drawing.Point(193, 21)
        Me.TxtFechaValidez.Name = "TxtFechaValidez"
        Me.TxtFechaValidez.Size = New System.Drawing.Size(94, 21)
        Me.TxtFechaValidez.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFechaValidez, "Fecha de validez de la regularización")
        '
        'TxtTipo
        '
        Me.TxtTipo.BackColor = System.Drawing.Color.Empty
        Me.TxtTipo.ContentType = Pribeza.WinForms.DbContentType.StringDb
        Me.TxtTipo.DataBaseField = "TipoRegularizacion"
        Me.TxtTipo.DataBaseValue = CType(-1, Object)
        Me.TxtTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTipo.Items.AddRange(New Object() {"Absoluto", "Relativo"})
        Me.TxtTipo.Location = New System.Drawing.Point(293, 21)
        Me.TxtTipo.Name = "TxtTipo"
        Me.TxtTipo.RelatedForm = Nothing
        Me.TxtTipo.Size = New System.Drawing.Size(300, 21)
        Me.TxtTipo.TabIndex = 4
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipo.Location = New System.Drawing.Point(293, 0)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(300, 18)
        Me.LblTipo.TabIndex = 6
        Me.LblTipo.Text = "Tipo"
        Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.ColumnCount = 3
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row02.Controls.Add(Me.TxtAlmacen, 0, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaAlmacen, 1, 1)
        Me.Row02.Controls.Add(Me.LblAlmacenNombre, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreAlmacen, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(8, 49)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(596, 44)
        Me.Row02.TabIndex = 1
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
        Me.LblAlmacen.Text = "Almacén"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaAlmacen
        '
        Me.CmdBuscaAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaAlmacen.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaAlmacen.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaAlmacen.Name = "CmdBuscaAlmacen"
        Me.CmdBuscaAlmacen.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaAlmacen.TabIndex = 2
        Me.CmdBuscaAlmacen.TextBox = Me.TxtAlmacen
        Me.MainToolTip.SetToolTip(Me.CmdBuscaAlmacen, "Seleccione el Código del Almacén")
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
        Me.LblAlmacenNombre.Size = New System.Drawing.Size(486, 15)
        Me.LblAlmacenNombre.TabIndex = 3
        Me.LblAlmacenNombre.Text = "Descripción del almacén"
        Me.LblAlmacenNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row04.Controls.Add(Me.LblOperacio, 0, 0)
        Me.Row04.Controls.Add(Me.TxtOperario, 0, 1)
        Me.Row04.Controls.Add(Me.CmdBuscaOperario, 1, 1)
        Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
        Me.Row04.Controls.Add(Me.TxtNombreOperario, 2, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(8, 137)
        Me.Row04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(596, 44)
        Me.Row04.TabIndex = 3
        '
        'LblOperacio
        '
        Me.LblOperacio.AutoSize = True
        Me.LblOperacio.BackColor = System.Drawing.SystemColors.Control
        Me.LblOperacio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOperacio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOperacio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOperacio.Location = New System.Drawing.Point(3, 3)
        Me.LblOperacio.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblOperacio.Name = "LblOperacio"
        Me.LblOperacio.Size = New System.Drawing.Size(74, 15)
        Me.LblOperacio.TabIndex = 0
        Me.LblOperacio.Text = "Operario"
        Me.LblOperacio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOperario
        '
        Me.TxtOperario.AutoFill = True
        Me.TxtOperario.BackColor = System.Drawing.Color.Empty
        Me.TxtOperario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOperario.DataBaseField = "Operario"
        Me.TxtOperario.DataBaseValue = CType("", Object)
        Me.TxtOperario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOperario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtOperario.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOperario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOperario.Location = New System.Drawing.Point(3, 21)
        Me.TxtOperario.MaxLength = 6
        Me.TxtOperario.Name = "TxtOperario"
        Me.TxtOperario.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation14.FieldName = "Nombre"
        FieldRelation14.RelatedControl = Me.TxtNombreOperario
        Me.TxtOperario.RelatedFields.Add(FieldRelation14)
        Me.TxtOperario.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmOperarios)
        Me.TxtOperario.RelatedTable = Me.TOperarios
        Me.TxtOperario.Size = New System.Drawing.Size(74, 20)
        Me.TxtOperario.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtOperario, "Código del Operario")
        '
        'TOperarios
        '
        Me.TOperarios.MaxIdLenght = CType(6, Byte)
        Me.TOperarios.QuickMaxRegisters = CType(30, Short)
        Me.TOperarios.TableName = "Operarios"
        '
        'CmdBuscaOperario
        '
        Me.CmdBuscaOperario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaOperario.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaOperario.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaOperario.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaOperario.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaOperario.Name = "CmdBuscaOperario"
        Me.CmdBuscaOperario.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaOperario.TabIndex = 2
        Me.CmdBuscaOperario.TextBox = Me.TxtOperario
        Me.MainToolTip.SetToolTip(Me.CmdBuscaOperario, "Seleccione el Código de Operario")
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
        Me.LblNombreVendedor.Size = New System.Drawing.Size(486, 15)
        Me.LblNombreVendedor.TabIndex = 3
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row05
        '
        Me.Row05.ColumnCount = 1
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row05.Controls.Add(Me.Label3, 0, 0)
        Me.Row05.Controls.Add(Me.TextBox2, 0, 1)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(610, 5)
        Me.Row05.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.MainLayout.SetRowSpan(Me.Row05, 4)
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(597, 176)
        Me.Row05.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(591, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Observaciones"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Empty
        Me.TextBox2.DataBaseField = "Observaciones"
        Me.TextBox2.DataBaseValue = CType("", Object)
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextBox2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox2.Location = New System.Drawing.Point(3, 21)
        Me.TextBox2.MaxLength = 2000
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TextBox2.RelatedForm = Nothing
        Me.TextBox2.RelatedTable = Nothing
        Me.TextBox2.Size = New System.Drawing.Size(591, 152)
        Me.TextBox2.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TextBox2, "Observaciones sobre el movimiento")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmdBuscarTarifa, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTarifa, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNombreTarifa, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNombreTarifa, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTarifa, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 93)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(596, 44)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'CmdBuscarTarifa
        '
        Me.CmdBuscarTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscarTarifa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscarTarifa.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscarTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscarTarifa.Name = "CmdBuscarTarifa"
        Me.CmdBuscarTarifa.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscarTarifa.TabIndex = 5
        Me.CmdBuscarTarifa.TextBox = Me.TxtTarifa
        Me.MainToolTip.SetToolTip(Me.CmdBuscarTarifa, "Seleccione el Código de la Tarifa")
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = CType("", Object)
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation47.FieldName = "Nombre"
        FieldRelation47.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation47)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(74, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de la Tarifa")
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
        Me.LblTarifa.Location = New System.Drawing.Point(3, 3)
        Me.LblTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(74, 15)
        Me.LblTarifa.TabIndex = 0
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTarifa
        '
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(107, 3)
        Me.LblNombreTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(486, 15)
        Me.LblNombreTarifa.TabIndex = 3
        Me.LblNombreTarifa.Text = "Descripción de la tarifa"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.EnsurePadding
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClNombreArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClCaducidad)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacion)
        Me.DgvArticulos.Columns.Add(Me.ClStockOrd)
        Me.DgvArticulos.Columns.Add(Me.CLStockReal)
        Me.DgvArticulos.Columns.Add(Me.ClDiferencia)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLRegAlm
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.EnsurePadding
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(11, 184)
        Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Lined
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1193, 412)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas del movimiento")
        '
        'ClArticulo
        '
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
        DGVColumnFieldRelation112.FieldName = "Nombre"
        DGVColumnFieldRelation112.RelatedColumn = Me.ClNombreArticulo
        Me.ClArticulo.RelatedFields.Add(DGVColumnFieldRelation112)
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DGVTextBoxCell46.DataTable = Nothing
        DGVTextBoxCell46.DataValue = ""
        DGVTextBoxCell46.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell46.ShowButton = False
        Me.ClArticulo.SummaryCell = DGVTextBoxCell46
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
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'ClVariante
        '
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
        DGVColumnFieldRelation111.FieldName = "Nombre"
        DGVColumnFieldRelation111.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DGVColumnFieldRelation111)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        Me.ClVariante.SummaryCell = DGVTextBoxCell18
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
        'ClAlmacen
        '
        Me.ClAlmacen.AutoFill = True
        Me.ClAlmacen.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClAlmacen.ColumnTitle = "Almacén"
        Me.ClAlmacen.DataBaseField = "Almacen"
        Me.ClAlmacen.DataTable = Me.TAlmacenes
        Me.ClAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.FillWeight = CType(100, Byte)
        Me.ClAlmacen.IsRequired = True
        Me.ClAlmacen.MaxLenght = 2
        Me.ClAlmacen.MinimumWidth = 50
        Me.ClAlmacen.Name = "ClAlmacen"
        Me.ClAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation115.FieldName = "Nombre"
        DGVColumnFieldRelation115.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(DGVColumnFieldRelation115)
        Me.ClAlmacen.RelatedForm = Nothing
        Me.ClAlmacen.ShowButton = True
        DGVTextBoxCell24.DataTable = Nothing
        DGVTextBoxCell24.DataValue = ""
        DGVTextBoxCell24.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell24.ShowButton = False
        Me.ClAlmacen.SummaryCell = DGVTextBoxCell24
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = Nothing
        Me.ClAlmacen.Visible = False
        Me.ClAlmacen.Width = 65
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad de medida"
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
        Me.ClUndMedida.ToolTipText = resources.GetString("ClUndMedida.ToolTipText")
        Me.ClUndMedida.Width = 150
        '
        'ClLote
        '
        Me.ClLote.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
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
        DGVTextBoxCell26.DataTable = Nothing
        DGVTextBoxCell26.DataValue = ""
        DGVTextBoxCell26.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell26.ShowButton = False
        Me.ClLote.SummaryCell = DGVTextBoxCell26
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
        Me.ClCaducidad.Name = "ClCaducidad"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClCaducidad.SummaryCell = DGVDatePickerCell1
        Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.ToolTipText = Nothing
        '
        'ClUbicacion
        '
        Me.ClUbicacion.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClUbicacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClUbicacion.ColumnTitle = "Ubicación"
        Me.ClUbicacion.DataBaseField = "Ubicacion"
        Me.ClUbicacion.DataTable = Nothing
        Me.ClUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.Font = Nothing
        Me.ClUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.FillWeight = CType(10, Byte)
        Me.ClUbicacion.MinimumWidth = 80
        Me.ClUbicacion.Name = "ClUbicacion"
        Me.ClUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacion.RelatedForm = Nothing
        Me.ClUbicacion.ShowButton = True
        DGVTextBoxCell29.DataTable = Nothing
        DGVTextBoxCell29.DataValue = ""
        DGVTextBoxCell29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell29.ShowButton = False
        Me.ClUbicacion.SummaryCell = DGVTextBoxCell29
        Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.Font = Nothing
        Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.ToolTipText = "Ubicación de almacén de la cual se extrae el producto"
        Me.ClUbicacion.Width = 80
        '
        'ClStockOrd
        '
        Me.ClStockOrd.ButtonImage = Nothing
        Me.ClStockOrd.ColumnTitle = "Stock Ord."
        Me.ClStockOrd.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClStockOrd.DataBaseField = "StockOrd"
        Me.ClStockOrd.Decimals = CType(3, Byte)
        Me.ClStockOrd.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClStockOrd.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClStockOrd.DefaultCellStyle.Font = Nothing
        Me.ClStockOrd.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClStockOrd.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClStockOrd.FillWeight = CType(100, Byte)
        Me.ClStockOrd.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClStockOrd.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClStockOrd.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClStockOrd.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClStockOrd.Name = "ClStockOrd"
        Me.ClStockOrd.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClStockOrd.ReadOnly = True
        Me.ClStockOrd.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell3.ShowButton = False
        Me.ClStockOrd.SummaryCell = DgvNumericCell3
        Me.ClStockOrd.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClStockOrd.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClStockOrd.SummaryCellStyle.Font = Nothing
        Me.ClStockOrd.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClStockOrd.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClStockOrd.ToolTipText = "Stock Ordenador"
        Me.ClStockOrd.Width = 83
        '
        'CLStockReal
        '
        Me.CLStockReal.ButtonImage = Nothing
        Me.CLStockReal.ColumnTitle = "StockReal"
        Me.CLStockReal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CLStockReal.DataBaseField = "StockReal"
        Me.CLStockReal.Decimals = CType(3, Byte)
        Me.CLStockReal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CLStockReal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLStockReal.DefaultCellStyle.Font = Nothing
        Me.CLStockReal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLStockReal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLStockReal.FillWeight = CType(100, Byte)
        Me.CLStockReal.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.CLStockReal.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.CLStockReal.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CLStockReal.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.CLStockReal.Name = "CLStockReal"
        Me.CLStockReal.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CLStockReal.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.CLStockReal.SummaryCell = DgvNumericCell4
        Me.CLStockReal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CLStockReal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLStockReal.SummaryCellStyle.Font = Nothing
        Me.CLStockReal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLStockReal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLStockReal.ToolTipText = Nothing
        Me.CLStockReal.Width = 83
        '
        'ClDiferencia
        '
        Me.ClDiferencia.ButtonImage = Nothing
        Me.ClDiferencia.ColumnTitle = "Diferencia"
        Me.ClDiferencia.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDiferencia.DataBaseField = "Diferencia"
        Me.ClDiferencia.Decimals = CType(4, Byte)
        Me.ClDiferencia.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiferencia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiferencia.DefaultCellStyle.Font = Nothing
        Me.ClDiferencia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiferencia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiferencia.FillWeight = CType(100, Byte)
        Me.ClDiferencia.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClDiferencia.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClDiferencia.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiferencia.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClDiferencia.Name = "ClDiferencia"
        Me.ClDiferencia.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClDiferencia.ReadOnly = True
        Me.ClDiferencia.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(4, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell5.ShowButton = False
        Me.ClDiferencia.SummaryCell = DgvNumericCell5
        Me.ClDiferencia.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiferencia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiferencia.SummaryCellStyle.Font = Nothing
        Me.ClDiferencia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiferencia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiferencia.ToolTipText = Nothing
        Me.ClDiferencia.Width = 83
        '
        'ClPrecio
        '
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(6, Byte)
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
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell6
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Valor que se le da al producto a fin de valorar la regularización de almacén."
        Me.ClPrecio.Width = 120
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
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(2, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell7.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell7
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe de la linea de venta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Unidades * precio) - descuen" & _
    "tos"
        Me.ClImporte.Width = 120
        '
        'TLRegAlm
        '
        Me.TLRegAlm.MaxIdLenght = CType(10, Byte)
        Me.TLRegAlm.QuickMaxRegisters = CType(30, Short)
        Me.TLRegAlm.TableName = "LineasRegularizacionesAlmacen"
        '
        'TRegAlm
        '
        Me.TRegAlm.EnsureUpdate = True
        Me.TRegAlm.MaxIdLenght = CType(6, Byte)
        Me.TRegAlm.QuickMaxRegisters = CType(30, Short)
        Me.TRegAlm.TableName = "RegularizacionesAlmacen"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblTitulo, Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.ToolStripSeparator1, Me.TsWizard, Me.TsRecalculo})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1215, 31)
        Me.SecondaryStrip.TabIndex = 10
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'LblTitulo
        '
        Me.LblTitulo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(25, 28)
        Me.LblTitulo.Text = "      "
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(40, 28)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsWizard
        '
        Me.TsWizard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsWizard.Image = Global.FENLEREN.Windows.My.Resources.Resources.wizard
        Me.TsWizard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsWizard.Name = "TsWizard"
        Me.TsWizard.Size = New System.Drawing.Size(28, 28)
        Me.TsWizard.Text = "Asistente"
        Me.TsWizard.ToolTipText = "Asistente para seleccionar artículos para rellenar la regularización"
        '
        'TsRecalculo
        '
        Me.TsRecalculo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRecalculo.Image = CType(resources.GetObject("TsRecalculo.Image"), System.Drawing.Image)
        Me.TsRecalculo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRecalculo.Name = "TsRecalculo"
        Me.TsRecalculo.Size = New System.Drawing.Size(28, 28)
        Me.TsRecalculo.Text = "Recalcular Stock"
        '
        'FrmRegularizacionesAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClearOnSave = False
        Me.ClientSize = New System.Drawing.Size(1215, 635)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TRegAlm
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.MinimumSize = New System.Drawing.Size(956, 546)
        Me.Name = "FrmRegularizacionesAlmacen"
        Me.Text = "Regularizaciones Almacen"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
