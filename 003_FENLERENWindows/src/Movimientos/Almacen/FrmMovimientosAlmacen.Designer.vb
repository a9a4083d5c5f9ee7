Namespace Movimientos.Almacen
    Partial Class FrmMovimientosAlmacen
        Inherits FENLEREN.Windows.Components.BaseWindow

        'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
        'Se puede modificar usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim Configuration1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim Configuration2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim Configuration3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim Configuration4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim DGVTextBoxCell9 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim Configuration6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim DGVTextBoxCell11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell12 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim Configuration7 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
            Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim Configuration8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
            Dim DGVTextBoxCell14 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
            Dim DGVTextBoxCell16 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
            Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
            Dim DgvNumericCell10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
            Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
            Dim Configuration9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim DgvNumericCell12 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
            Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMovimientosAlmacen))
            Me.TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
            Me.TxtTipoMov = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtNombreMov = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TTipos = New FENLEREN.Data.Maestros.Otros.TiposMovimientosAlmacen()
            Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClNombreAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
            Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
            Me.ClNombreArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
            Me.ClAlmacen = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
            Me.ClUbicacion = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
            Me.ClUds = New Pribeza.WinForms.DGVNumericColumn()
            Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn()
            Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
            Me.TxtApCodFPag = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TctCodPrv = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
            Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
            Me.CmdPrintPreview = New System.Windows.Forms.ToolStripSplitButton()
            Me.CmdPrint = New System.Windows.Forms.ToolStripSplitButton()
            Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton()
            Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
            Me.TsClonaMovimiento = New System.Windows.Forms.ToolStripButton()
            Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
            Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton()
            Me.CmdPrintMany = New System.Windows.Forms.ToolStripButton()
            Me.TsPrintLabels = New System.Windows.Forms.ToolStripButton()
            Me.TbpDocumentacion = New System.Windows.Forms.TabPage()
            Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl()
            Me.TbpMovimientoAlmacen = New System.Windows.Forms.TabPage()
            Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
            Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
            Me.TxtFecha = New Pribeza.WinForms.DatePicker()
            Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
            Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
            Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
            Me.LblRef = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtRef = New FENLEREN.Windows.BaseControls.TextBox()
            Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
            Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label()
            Me.CmdBuscaAlmacen = New Pribeza.WinForms.SearchButton()
            Me.LblAlmacenNombre = New FENLEREN.Windows.BaseControls.Label()
            Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
            Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
            Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton()
            Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
            Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
            Me.Label3 = New FENLEREN.Windows.BaseControls.Label()
            Me.TextBox2 = New FENLEREN.Windows.BaseControls.TextBox()
            Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
            Me.ClCoste = New Pribeza.WinForms.DGVNumericColumn()
            Me.ClTipoMovimiento = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.TLMovimientosAlmacen = New FENLEREN.Data.Movimientos.Almacen.LMovimientosAlmacen()
            Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
            Me.LblTipoMov = New FENLEREN.Windows.BaseControls.Label()
            Me.CmdTipoMov = New Pribeza.WinForms.SearchButton()
            Me.LblNombreMov = New FENLEREN.Windows.BaseControls.Label()
            Me.MainTabControl = New System.Windows.Forms.TabControl()
            Me.TMovimientosAlmacen = New FENLEREN.Data.Movimientos.Almacen.MovimientosAlmacen()
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SecondaryStrip.SuspendLayout()
            Me.TbpDocumentacion.SuspendLayout()
            CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TbpMovimientoAlmacen.SuspendLayout()
            Me.MainLayout.SuspendLayout()
            Me.Row01.SuspendLayout()
            Me.Row02.SuspendLayout()
            Me.Row04.SuspendLayout()
            Me.Row05.SuspendLayout()
            CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TableLayoutPanel1.SuspendLayout()
            Me.MainTabControl.SuspendLayout()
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
            Me.TxtNombreAlmacen.Location = New System.Drawing.Point(107, 21)
            Me.TxtNombreAlmacen.Name = "TxtNombreAlmacen"
            Me.TxtNombreAlmacen.ReadOnly = True
            Me.TxtNombreAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
            Configuration1.FieldName = "Nombre"
            Configuration1.RelatedControl = Me.TxtAlmacen
            Me.TxtNombreAlmacen.RelatedFields.Add(Configuration1)
            Me.TxtNombreAlmacen.RelatedForm = Nothing
            Me.TxtNombreAlmacen.RelatedTable = Nothing
            Me.TxtNombreAlmacen.Size = New System.Drawing.Size(472, 20)
            Me.TxtNombreAlmacen.TabIndex = 4
            Me.TxtNombreAlmacen.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreAlmacen, "Descripción del almacén")
            '
            'TxtAlmacen
            '
            Me.TxtAlmacen.AutoFill = True
            Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
            Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
            Configuration2.FieldName = "Nombre"
            Configuration2.RelatedControl = Me.TxtNombreAlmacen
            Me.TxtAlmacen.RelatedFields.Add(Configuration2)
            Me.TxtAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
            Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
            Me.TxtAlmacen.Size = New System.Drawing.Size(74, 20)
            Me.TxtAlmacen.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Código del almacén")
            Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
            Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
            Me.TAlmacenes.TableName = "Almacenes"
            '
            'TxtTipoMov
            '
            Me.TxtTipoMov.AutoFill = True
            Me.TxtTipoMov.BackColor = System.Drawing.Color.Empty
            Me.TxtTipoMov.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTipoMov.DataBaseField = "TipoMovimiento"
            Me.TxtTipoMov.DataBaseValue = ""
            Me.TxtTipoMov.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTipoMov.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTipoMov.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTipoMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTipoMov.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTipoMov.IsRequired = True
            Me.TxtTipoMov.Location = New System.Drawing.Point(3, 21)
            Me.TxtTipoMov.MaxLength = 2
            Me.TxtTipoMov.Name = "TxtTipoMov"
            Me.TxtTipoMov.ReadOnlyBackColor = System.Drawing.Color.Empty
            Configuration3.FieldName = "Nombre"
            Configuration3.RelatedControl = Me.TxtNombreMov
            Me.TxtTipoMov.RelatedFields.Add(Configuration3)
            Me.TxtTipoMov.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmTiposMovimientosAlmacen)
            Me.TxtTipoMov.RelatedTable = Me.TTipos
            Me.TxtTipoMov.Size = New System.Drawing.Size(74, 20)
            Me.TxtTipoMov.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtTipoMov, "Tipo de movimiento de almacén." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto define si el movimiento es de entrada o de salida." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tambi" & _
                    "én establece como afectará el movimiento al Precio Medio de almacén.")
            '
            'TxtNombreMov
            '
            Me.TxtNombreMov.BackColor = System.Drawing.Color.Empty
            Me.TxtNombreMov.DataBaseField = Nothing
            Me.TxtNombreMov.DataBaseValue = ""
            Me.TxtNombreMov.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreMov.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreMov.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombreMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreMov.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreMov.Location = New System.Drawing.Point(107, 21)
            Me.TxtNombreMov.Name = "TxtNombreMov"
            Me.TxtNombreMov.ReadOnly = True
            Me.TxtNombreMov.ReadOnlyBackColor = System.Drawing.Color.Empty
            Configuration4.FieldName = "Nombre"
            Configuration4.RelatedControl = Me.TxtTipoMov
            Me.TxtNombreMov.RelatedFields.Add(Configuration4)
            Me.TxtNombreMov.RelatedForm = Nothing
            Me.TxtNombreMov.RelatedTable = Nothing
            Me.TxtNombreMov.Size = New System.Drawing.Size(472, 20)
            Me.TxtNombreMov.TabIndex = 4
            Me.TxtNombreMov.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreMov, "Descripción del tipo de movimiento de almacén seleccionado")
            Me.TTipos.MaxIdLenght = CType(2, Byte)
            Me.TTipos.QuickMaxRegisters = CType(30, Short)
            Me.TTipos.TableName = "TiposMovimientosAlmacen"
            '
            'ClNombreVariante
            '
            Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
            DGVTextBoxCell9.DataTable = Nothing
            DGVTextBoxCell9.DataValue = ""
            DGVTextBoxCell9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell9.ShowButton = False
            Me.ClNombreVariante.SummaryCell = DGVTextBoxCell9
            Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
            Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
            Me.ClNombreVariante.Width = 120
            '
            'ClNombreAlmacen
            '
            Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
            DGVTextBoxCell10.DataTable = Nothing
            DGVTextBoxCell10.DataValue = ""
            DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell10.ShowButton = False
            Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell10
            Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
            Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNombreAlmacen.ToolTipText = Nothing
            Me.ClNombreAlmacen.Width = 120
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
            Me.TxtNombreVendedor.Location = New System.Drawing.Point(107, 21)
            Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
            Me.TxtNombreVendedor.ReadOnly = True
            Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
            Configuration6.FieldName = "Nombre"
            Configuration6.RelatedControl = Nothing
            Me.TxtNombreVendedor.RelatedFields.Add(Configuration6)
            Me.TxtNombreVendedor.RelatedForm = Nothing
            Me.TxtNombreVendedor.RelatedTable = Nothing
            Me.TxtNombreVendedor.Size = New System.Drawing.Size(472, 20)
            Me.TxtNombreVendedor.TabIndex = 4
            Me.TxtNombreVendedor.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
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
            Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
            Me.ClArticulo.ShowButton = True
            Me.ClArticulo.ShowSummaryCell = True
            DGVTextBoxCell11.DataTable = Nothing
            DGVTextBoxCell11.DataValue = ""
            DGVTextBoxCell11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell11.ShowButton = False
            Me.ClArticulo.SummaryCell = DGVTextBoxCell11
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
            Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
            DGVTextBoxCell12.DataTable = Nothing
            DGVTextBoxCell12.DataValue = ""
            DGVTextBoxCell12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell12.ShowButton = False
            Me.ClNombreArticulo.SummaryCell = DGVTextBoxCell12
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
            Configuration7.FieldName = "Nombre"
            Configuration7.RelatedColumn = Me.ClNombreVariante
            Me.ClVariante.RelatedFields.Add(Configuration7)
            Me.ClVariante.RelatedForm = Nothing
            Me.ClVariante.ShowButton = True
            DGVTextBoxCell13.DataTable = Nothing
            DGVTextBoxCell13.DataValue = ""
            DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell13.ShowButton = False
            Me.ClVariante.SummaryCell = DGVTextBoxCell13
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
            Configuration8.FieldName = "Nombre"
            Configuration8.RelatedColumn = Me.ClNombreAlmacen
            Me.ClAlmacen.RelatedFields.Add(Configuration8)
            Me.ClAlmacen.RelatedForm = Nothing
            Me.ClAlmacen.ShowButton = True
            DGVTextBoxCell14.DataTable = Nothing
            DGVTextBoxCell14.DataValue = ""
            DGVTextBoxCell14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell14.ShowButton = False
            Me.ClAlmacen.SummaryCell = DGVTextBoxCell14
            Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClAlmacen.SummaryCellStyle.Font = Nothing
            Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClAlmacen.ToolTipText = Nothing
            Me.ClAlmacen.Width = 65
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
            DGVTextBoxCell15.DataTable = Nothing
            DGVTextBoxCell15.DataValue = ""
            DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell15.ShowButton = False
            Me.ClLote.SummaryCell = DGVTextBoxCell15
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
            DGVDatePickerCell1.DataValue = Nothing
            DGVDatePickerCell1.ShowButton = False
            Me.ClCaducidad.SummaryCell = DGVDatePickerCell1
            Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClCaducidad.SummaryCellStyle.Font = Nothing
            Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClCaducidad.ToolTipText = "Fecha de caducidad del lote seleccionado"
            Me.ClCaducidad.Width = 80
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
            DGVTextBoxCell16.DataTable = Nothing
            DGVTextBoxCell16.DataValue = ""
            DGVTextBoxCell16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell16.ShowButton = False
            Me.ClUbicacion.SummaryCell = DGVTextBoxCell16
            Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClUbicacion.SummaryCellStyle.Font = Nothing
            Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClUbicacion.ToolTipText = "Ubicación de almacén de la cual se extrae el producto"
            Me.ClUbicacion.Width = 80
            '
            'ClUndMedida
            '
            Me.ClUndMedida.ButtonImage = Nothing
            Me.ClUndMedida.ColumnTitle = "Unidad Medida"
            Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.[String]
            Me.ClUndMedida.DataBaseField = "UndMedida"
            Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClUndMedida.DefaultCellStyle.Font = Nothing
            Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ClUndMedida.FillWeight = CType(100, Byte)
            Me.ClUndMedida.IsRequired = True
            Me.ClUndMedida.Name = "ClUndMedida"
            DGVComboBoxCell1.DataValue = ""
            DGVComboBoxCell1.ShowButton = False
            Me.ClUndMedida.SummaryCell = DGVComboBoxCell1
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
            DgvNumericCell9.DataValue = CType(0, Decimal)
            DgvNumericCell9.Decimals = CType(0, Byte)
            DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            DgvNumericCell9.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            DgvNumericCell9.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
            DgvNumericCell9.ShowButton = False
            Me.ClUds.SummaryCell = DgvNumericCell9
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
            Me.ClPrecio.ColumnTitle = "Valor de almacén"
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
            DgvNumericCell10.DataValue = CType(0, Decimal)
            DgvNumericCell10.Decimals = CType(0, Byte)
            DgvNumericCell10.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            DgvNumericCell10.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            DgvNumericCell10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            DgvNumericCell10.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            DgvNumericCell10.ShowButton = False
            Me.ClPrecio.SummaryCell = DgvNumericCell10
            Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClPrecio.SummaryCellStyle.Font = Nothing
            Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClPrecio.ToolTipText = "Valor que se le da al producto a fin de valorar el movimiento de almacén."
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
            DgvNumericCell11.DataValue = CType(0, Decimal)
            DgvNumericCell11.Decimals = CType(2, Byte)
            DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            DgvNumericCell11.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            DgvNumericCell11.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
            DgvNumericCell11.ShowButton = False
            Me.ClImporte.SummaryCell = DgvNumericCell11
            Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClImporte.SummaryCellStyle.Font = Nothing
            Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClImporte.ToolTipText = "Importe de la linea de venta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Unidades * precio) - descuentos"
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
            'ToolSeparator2
            '
            Me.ToolSeparator2.Name = "ToolSeparator2"
            Me.ToolSeparator2.Size = New System.Drawing.Size(6, 31)
            '
            'TsClonaMovimiento
            '
            Me.TsClonaMovimiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TsClonaMovimiento.Image = Global.FENLEREN.Windows.My.Resources.Resources.copy
            Me.TsClonaMovimiento.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TsClonaMovimiento.Name = "TsClonaMovimiento"
            Me.TsClonaMovimiento.Size = New System.Drawing.Size(28, 28)
            Me.TsClonaMovimiento.Text = "Duplicar movimiento"
            '
            'SecondaryStrip
            '
            Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
            Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.ToolSeparator2, Me.TsClonaMovimiento, Me.TsPrintLabels})
            Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
            Me.SecondaryStrip.Name = "SecondaryStrip"
            Me.SecondaryStrip.Size = New System.Drawing.Size(1190, 31)
            Me.SecondaryStrip.TabIndex = 8
            Me.SecondaryStrip.Text = "ToolStrip1"
            Me.SecondaryStrip.Visible = False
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
            'CmdPrintMany
            '
            Me.CmdPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.CmdPrintMany.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintMultiDocs
            Me.CmdPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.CmdPrintMany.Name = "CmdPrintMany"
            Me.CmdPrintMany.Size = New System.Drawing.Size(28, 28)
            Me.CmdPrintMany.Text = "Diálogo de impresión de múltiples documentos"
            '
            'TsPrintLabels
            '
            Me.TsPrintLabels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TsPrintLabels.Image = Global.FENLEREN.Windows.My.Resources.Resources.Etiquetas
            Me.TsPrintLabels.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TsPrintLabels.Name = "TsPrintLabels"
            Me.TsPrintLabels.Size = New System.Drawing.Size(28, 28)
            Me.TsPrintLabels.Text = "Imprimir etiquetas de artículos"
            Me.TsPrintLabels.ToolTipText = "Imprimir etiquetas de artículos (F10)"
            '
            'TbpDocumentacion
            '
            Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
            Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
            Me.TbpDocumentacion.Name = "TbpDocumentacion"
            Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
            Me.TbpDocumentacion.Size = New System.Drawing.Size(1182, 517)
            Me.TbpDocumentacion.TabIndex = 1
            Me.TbpDocumentacion.Text = "Documentación"
            Me.TbpDocumentacion.UseVisualStyleBackColor = True
            '
            'DcDocumentos
            '
            Me.DcDocumentos.DataBaseField = "MovimientoAlmacen"
            Me.DcDocumentos.DataBaseKey = Nothing
            Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
            Me.DcDocumentos.Name = "DcDocumentos"
            Me.DcDocumentos.Size = New System.Drawing.Size(1176, 511)
            Me.DcDocumentos.TabIndex = 0
            '
            'TbpMovimientoAlmacen
            '
            Me.TbpMovimientoAlmacen.AutoScroll = True
            Me.TbpMovimientoAlmacen.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
            Me.TbpMovimientoAlmacen.BackColor = System.Drawing.SystemColors.Control
            Me.TbpMovimientoAlmacen.Controls.Add(Me.MainLayout)
            Me.TbpMovimientoAlmacen.Location = New System.Drawing.Point(4, 22)
            Me.TbpMovimientoAlmacen.Name = "TbpMovimientoAlmacen"
            Me.TbpMovimientoAlmacen.Padding = New System.Windows.Forms.Padding(3)
            Me.TbpMovimientoAlmacen.Size = New System.Drawing.Size(1182, 548)
            Me.TbpMovimientoAlmacen.TabIndex = 0
            Me.TbpMovimientoAlmacen.Text = "Movimiento de almacén"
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
            Me.MainLayout.Controls.Add(Me.DgvArticulos, 0, 4)
            Me.MainLayout.Controls.Add(Me.TableLayoutPanel1, 0, 2)
            Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainLayout.Location = New System.Drawing.Point(3, 3)
            Me.MainLayout.Name = "MainLayout"
            Me.MainLayout.RowCount = 5
            Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.MainLayout.Size = New System.Drawing.Size(1176, 542)
            Me.MainLayout.TabIndex = 0
            '
            'Row01
            '
            Me.Row01.ColumnCount = 3
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
            Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
            Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
            Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
            Me.Row01.Controls.Add(Me.LblRef, 2, 0)
            Me.Row01.Controls.Add(Me.TxtRef, 2, 1)
            Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row01.Location = New System.Drawing.Point(3, 0)
            Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row01.Name = "Row01"
            Me.Row01.RowCount = 2
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row01.Size = New System.Drawing.Size(582, 44)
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
            Me.TxtFecha.Location = New System.Drawing.Point(113, 21)
            Me.TxtFecha.Name = "TxtFecha"
            Me.TxtFecha.Size = New System.Drawing.Size(104, 21)
            Me.TxtFecha.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha del movimiento")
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
            Me.LblRef.Size = New System.Drawing.Size(356, 15)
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
            Me.TxtRef.Size = New System.Drawing.Size(356, 20)
            Me.TxtRef.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.TxtRef, "Referencia del Movimiento. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar este campo para anotar una referencia sobre el mo" & _
                    "vimiento.")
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
            Me.Row02.Location = New System.Drawing.Point(3, 44)
            Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row02.Name = "Row02"
            Me.Row02.RowCount = 2
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row02.Size = New System.Drawing.Size(582, 44)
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
            Me.LblAlmacenNombre.Size = New System.Drawing.Size(472, 15)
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
            Me.Row04.Controls.Add(Me.LblVendedor, 0, 0)
            Me.Row04.Controls.Add(Me.TxtVendedor, 0, 1)
            Me.Row04.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
            Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
            Me.Row04.Controls.Add(Me.TxtNombreVendedor, 2, 1)
            Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row04.Location = New System.Drawing.Point(3, 132)
            Me.Row04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row04.Name = "Row04"
            Me.Row04.RowCount = 2
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row04.Size = New System.Drawing.Size(582, 44)
            Me.Row04.TabIndex = 3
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
            Configuration9.FieldName = "Nombre"
            Configuration9.RelatedControl = Me.TxtNombreVendedor
            Me.TxtVendedor.RelatedFields.Add(Configuration9)
            Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
            Me.TxtVendedor.RelatedTable = Me.TVendedores
            Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
            Me.TxtVendedor.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor")
            Me.TVendedores.MaxIdLenght = CType(3, Byte)
            Me.TVendedores.QuickMaxRegisters = CType(30, Short)
            Me.TVendedores.TableName = "Vendedores"
            '
            'CmdBuscaVendedor
            '
            Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaVendedor.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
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
            Me.LblNombreVendedor.Size = New System.Drawing.Size(472, 15)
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
            Me.Row05.Location = New System.Drawing.Point(591, 0)
            Me.Row05.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row05.Name = "Row05"
            Me.Row05.RowCount = 2
            Me.MainLayout.SetRowSpan(Me.Row05, 4)
            Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row05.Size = New System.Drawing.Size(582, 176)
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
            Me.Label3.Size = New System.Drawing.Size(576, 15)
            Me.Label3.TabIndex = 0
            Me.Label3.Text = "Observaciones"
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TextBox2
            '
            Me.TextBox2.BackColor = System.Drawing.Color.Empty
            Me.TextBox2.DataBaseField = "Observaciones"
            Me.TextBox2.DataBaseValue = ""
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
            Me.TextBox2.Size = New System.Drawing.Size(576, 152)
            Me.TextBox2.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TextBox2, "Observaciones sobre el movimiento")
            '
            'DgvArticulos
            '
            Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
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
            Me.DgvArticulos.Columns.Add(Me.ClUds)
            Me.DgvArticulos.Columns.Add(Me.ClPrecio)
            Me.DgvArticulos.Columns.Add(Me.ClImporte)
            Me.DgvArticulos.Columns.Add(Me.ClCoste)
            Me.DgvArticulos.Columns.Add(Me.ClTipoMovimiento)
            Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
            Me.DgvArticulos.DataTable = Me.TLMovimientosAlmacen
            Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
            Me.DgvArticulos.DefaultCellStyle.Font = Nothing
            Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvArticulos.EditorValue = Nothing
            Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvArticulos.Location = New System.Drawing.Point(6, 179)
            Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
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
            Me.DgvArticulos.Size = New System.Drawing.Size(1164, 360)
            Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvArticulos.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas del movimiento")
            '
            'ClCoste
            '
            Me.ClCoste.ButtonImage = Nothing
            Me.ClCoste.ColumnTitle = "Coste"
            Me.ClCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            Me.ClCoste.DataBaseField = "Coste"
            Me.ClCoste.Decimals = CType(0, Byte)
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
            DgvNumericCell12.DataValue = CType(0, Decimal)
            DgvNumericCell12.Decimals = CType(0, Byte)
            DgvNumericCell12.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            DgvNumericCell12.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            DgvNumericCell12.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            DgvNumericCell12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            DgvNumericCell12.ShowButton = False
            Me.ClCoste.SummaryCell = DgvNumericCell12
            Me.ClCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            Me.ClCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClCoste.SummaryCellStyle.Font = Nothing
            Me.ClCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClCoste.ToolTipText = Nothing
            Me.ClCoste.Visible = False
            '
            'ClTipoMovimiento
            '
            Me.ClTipoMovimiento.AutoFill = True
            Me.ClTipoMovimiento.ButtonImage = Nothing
            Me.ClTipoMovimiento.ColumnTitle = "DgvTextBoxColumn1"
            Me.ClTipoMovimiento.DataBaseField = "TipoMovimiento"
            Me.ClTipoMovimiento.DataTable = Nothing
            Me.ClTipoMovimiento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClTipoMovimiento.DefaultCellStyle.Font = Nothing
            Me.ClTipoMovimiento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClTipoMovimiento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClTipoMovimiento.FillWeight = CType(100, Byte)
            Me.ClTipoMovimiento.MaxLenght = 2
            Me.ClTipoMovimiento.Name = "ClTipoMovimiento"
            Me.ClTipoMovimiento.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClTipoMovimiento.RelatedForm = Nothing
            DGVTextBoxCell17.DataTable = Nothing
            DGVTextBoxCell17.DataValue = ""
            DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell17.ShowButton = False
            Me.ClTipoMovimiento.SummaryCell = DGVTextBoxCell17
            Me.ClTipoMovimiento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClTipoMovimiento.SummaryCellStyle.Font = Nothing
            Me.ClTipoMovimiento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClTipoMovimiento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClTipoMovimiento.ToolTipText = Nothing
            Me.ClTipoMovimiento.Visible = False
            '
            'TLMovimientosAlmacen
            '
            Me.TLMovimientosAlmacen.MaxIdLenght = CType(10, Byte)
            Me.TLMovimientosAlmacen.QuickMaxRegisters = CType(30, Short)
            Me.TLMovimientosAlmacen.TableName = "LineasMovimientosAlmacen"
            '
            'TableLayoutPanel1
            '
            Me.TableLayoutPanel1.ColumnCount = 3
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.TableLayoutPanel1.Controls.Add(Me.LblTipoMov, 0, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.TxtTipoMov, 0, 1)
            Me.TableLayoutPanel1.Controls.Add(Me.CmdTipoMov, 1, 1)
            Me.TableLayoutPanel1.Controls.Add(Me.LblNombreMov, 2, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.TxtNombreMov, 2, 1)
            Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 88)
            Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
            Me.TableLayoutPanel1.RowCount = 2
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.TableLayoutPanel1.Size = New System.Drawing.Size(582, 44)
            Me.TableLayoutPanel1.TabIndex = 2
            '
            'LblTipoMov
            '
            Me.LblTipoMov.AutoSize = True
            Me.LblTipoMov.BackColor = System.Drawing.SystemColors.Control
            Me.LblTipoMov.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTipoMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTipoMov.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTipoMov.Location = New System.Drawing.Point(3, 3)
            Me.LblTipoMov.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTipoMov.Name = "LblTipoMov"
            Me.LblTipoMov.Size = New System.Drawing.Size(74, 15)
            Me.LblTipoMov.TabIndex = 0
            Me.LblTipoMov.Text = "Tipo Mov."
            Me.LblTipoMov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmdTipoMov
            '
            Me.CmdTipoMov.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdTipoMov.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdTipoMov.Location = New System.Drawing.Point(81, 21)
            Me.CmdTipoMov.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdTipoMov.Name = "CmdTipoMov"
            Me.CmdTipoMov.Size = New System.Drawing.Size(21, 20)
            Me.CmdTipoMov.TabIndex = 2
            Me.CmdTipoMov.TextBox = Me.TxtTipoMov
            '
            'LblNombreMov
            '
            Me.LblNombreMov.AutoSize = True
            Me.LblNombreMov.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreMov.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreMov.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreMov.Location = New System.Drawing.Point(107, 3)
            Me.LblNombreMov.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombreMov.Name = "LblNombreMov"
            Me.LblNombreMov.Size = New System.Drawing.Size(472, 15)
            Me.LblNombreMov.TabIndex = 3
            Me.LblNombreMov.Text = "Descripción del tipo de movimiento"
            Me.LblNombreMov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'MainTabControl
            '
            Me.MainTabControl.Controls.Add(Me.TbpMovimientoAlmacen)
            Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
            Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
            Me.MainTabControl.Name = "MainTabControl"
            Me.MainTabControl.SelectedIndex = 0
            Me.MainTabControl.Size = New System.Drawing.Size(1190, 574)
            Me.MainTabControl.TabIndex = 1
            '
            'TMovimientosAlmacen
            '
            Me.TMovimientosAlmacen.EnsureUpdate = True
            Me.TMovimientosAlmacen.MaxIdLenght = CType(10, Byte)
            Me.TMovimientosAlmacen.QuickMaxRegisters = CType(30, Short)
            Me.TMovimientosAlmacen.TableName = "MovimientosAlmacen"
            '
            'FrmMovimientosAlmacen
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.ClientSize = New System.Drawing.Size(1190, 605)
            Me.Controls.Add(Me.MainTabControl)
            Me.Controls.Add(Me.SecondaryStrip)
            Me.DB = Me.TMovimientosAlmacen
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.IDTextBox = Me.IdTxt
            Me.Name = "FrmMovimientosAlmacen"
            Me.Text = "Movimientos de almacén"
            Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
            Me.Controls.SetChildIndex(Me.MainTabControl, 0)
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SecondaryStrip.ResumeLayout(False)
            Me.SecondaryStrip.PerformLayout()
            Me.TbpDocumentacion.ResumeLayout(False)
            CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TbpMovimientoAlmacen.ResumeLayout(False)
            Me.MainLayout.ResumeLayout(False)
            Me.Row01.ResumeLayout(False)
            Me.Row01.PerformLayout()
            Me.Row02.ResumeLayout(False)
            Me.Row02.PerformLayout()
            Me.Row04.ResumeLayout(False)
            Me.Row04.PerformLayout()
            Me.Row05.ResumeLayout(False)
            Me.Row05.PerformLayout()
            CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TableLayoutPanel1.ResumeLayout(False)
            Me.TableLayoutPanel1.PerformLayout()
            Me.MainTabControl.ResumeLayout(False)
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
    End Class
End Namespace
