Namespace Movimientos.Contabilidad
Partial Class FrmConciliacionBancaria
    Inherits FENLEREN.Windows.Components.BaseDialog

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConciliacionBancaria))
        Dim FieldRelation25 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVDatePickerCell19 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVDatePickerCell20 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVTextBoxCell43 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell44 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell45 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell19 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell20 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell21 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvCheckBoxCell5 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Dim DGVTextBoxCell46 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell22 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell47 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell21 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVDatePickerCell22 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVTextBoxCell48 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell49 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell50 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell23 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell24 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell25 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvCheckBoxCell6 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.StripLista = New System.Windows.Forms.ToolStrip()
        Me.TsbActualizar = New System.Windows.Forms.ToolStripButton()
        Me.TsbCargarFichero = New System.Windows.Forms.ToolStripButton()
        Me.TsConciliar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsbPuntearIgual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbPuntearAutomatico = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CmbRevisados = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblConciliado = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton()
        Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.DgvBanco = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClFechaB = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFValorB = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClDocumentoB = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCCosteB = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClComentarioB = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDebeB = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClHaberB = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClSaldoB = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRevisaB = New Pribeza.WinForms.DGVCheckBoxColumn()
        Me.DgvDetalles = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClIDApunte = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClEjercicio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClAsiento = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFechaAsiento = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFechaValor = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClDocumento = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCCoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClComentario = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDebe = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClHaber = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClSaldo = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRevisado = New Pribeza.WinForms.DGVCheckBoxColumn()
        Me.LblDgvBanco = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDgvContabilidad = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblFechaH = New FENLEREN.Windows.BaseControls.Label()
        Me.lblFechaD = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaH = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.txtFechaD = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.lblDescripcion = New FENLEREN.Windows.BaseControls.Label()
        Me.lblCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.StripLista.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripcion.DataBaseField = Nothing
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.Location = New System.Drawing.Point(149, 50)
        Me.TxtDescripcion.MaxLength = 200
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(425, 20)
        Me.TxtDescripcion.TabIndex = 5
        Me.TxtDescripcion.TabStop = False
        '
        'StripLista
        '
        Me.StripLista.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.StripLista.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StripLista.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbActualizar, Me.TsbCargarFichero, Me.TsConciliar})
        Me.StripLista.Location = New System.Drawing.Point(0, 0)
        Me.StripLista.Name = "StripLista"
        Me.StripLista.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.StripLista.Size = New System.Drawing.Size(1014, 31)
        Me.StripLista.TabIndex = 0
        Me.StripLista.Text = "Barra Tareas"
        '
        'TsbActualizar
        '
        Me.TsbActualizar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Vincular
        Me.TsbActualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbActualizar.Name = "TsbActualizar"
        Me.TsbActualizar.Size = New System.Drawing.Size(120, 28)
        Me.TsbActualizar.Text = "Actualizar Datos"
        Me.TsbActualizar.ToolTipText = "Actualizar datos. Carga el datagrid de nuestra contabilidad con los datos solicit" &
    "ados"
        '
        'TsbCargarFichero
        '
        Me.TsbCargarFichero.Image = Global.FENLEREN.Windows.My.Resources.Resources.Exportar
        Me.TsbCargarFichero.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbCargarFichero.Name = "TsbCargarFichero"
        Me.TsbCargarFichero.Size = New System.Drawing.Size(106, 28)
        Me.TsbCargarFichero.Text = "Cargar CSB43"
        Me.TsbCargarFichero.ToolTipText = "Carga el fichero CSB43 con los extractos del banco"
        '
        'TsConciliar
        '
        Me.TsConciliar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsbPuntearIgual, Me.tsbPuntearAutomatico})
        Me.TsConciliar.Image = Global.FENLEREN.Windows.My.Resources.Resources.CheckBoxes
        Me.TsConciliar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsConciliar.Name = "TsConciliar"
        Me.TsConciliar.Size = New System.Drawing.Size(91, 28)
        Me.TsConciliar.Text = "Conciliar"
        '
        'TsbPuntearIgual
        '
        Me.TsbPuntearIgual.Name = "TsbPuntearIgual"
        Me.TsbPuntearIgual.Size = New System.Drawing.Size(239, 22)
        Me.TsbPuntearIgual.Text = "Puntear iguales al seleccionado"
        Me.TsbPuntearIgual.ToolTipText = "Puntea los registros que tengan mporte y fecha igual al registro selccionado"
        '
        'tsbPuntearAutomatico
        '
        Me.tsbPuntearAutomatico.Name = "tsbPuntearAutomatico"
        Me.tsbPuntearAutomatico.Size = New System.Drawing.Size(239, 22)
        Me.tsbPuntearAutomatico.Text = "Puntear automático"
        Me.tsbPuntearAutomatico.ToolTipText = "Realiza la conciliación de asientos automáticamente"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'CmbRevisados
        '
        Me.CmbRevisados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbRevisados.BackColor = System.Drawing.Color.Empty
        Me.CmbRevisados.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbRevisados.DataBaseField = Nothing
        Me.CmbRevisados.DataBaseValue = ""
        Me.CmbRevisados.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRevisados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRevisados.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRevisados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRevisados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRevisados.Items.AddRange(New Object() {"Todos", "NO", "SI"})
        Me.CmbRevisados.Location = New System.Drawing.Point(835, 50)
        Me.CmbRevisados.Name = "CmbRevisados"
        Me.CmbRevisados.RelatedForm = Nothing
        Me.CmbRevisados.Size = New System.Drawing.Size(167, 21)
        Me.CmbRevisados.TabIndex = 11
        '
        'LblConciliado
        '
        Me.LblConciliado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblConciliado.AutoSize = True
        Me.LblConciliado.BackColor = System.Drawing.SystemColors.Control
        Me.LblConciliado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConciliado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblConciliado.Location = New System.Drawing.Point(835, 34)
        Me.LblConciliado.Name = "LblConciliado"
        Me.LblConciliado.Size = New System.Drawing.Size(56, 13)
        Me.LblConciliado.TabIndex = 10
        Me.LblConciliado.Text = "Conciliado"
        Me.LblConciliado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCuenta
        '
        Me.CmdSearchCuenta.Image = CType(resources.GetObject("CmdSearchCuenta.Image"), System.Drawing.Image)
        Me.CmdSearchCuenta.Location = New System.Drawing.Point(124, 50)
        Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
        Me.CmdSearchCuenta.Size = New System.Drawing.Size(19, 19)
        Me.CmdSearchCuenta.TabIndex = 3
        Me.CmdSearchCuenta.Text = "SearchButton1"
        Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
        '
        'TxtCuenta
        '
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuenta.Location = New System.Drawing.Point(12, 49)
        Me.TxtCuenta.MaxLength = 0
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation25.FieldName = "Nombre"
        FieldRelation25.RelatedControl = Me.TxtDescripcion
        Me.TxtCuenta.RelatedFields.Add(FieldRelation25)
        Me.TxtCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCuenta.RelatedTable = Me.TPgc
        Me.TxtCuenta.Size = New System.Drawing.Size(106, 20)
        Me.TxtCuenta.TabIndex = 2
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.TableName = "PGC"
        '
        'DgvBanco
        '
        Me.DgvBanco.AllowUserToAddRows = False
        Me.DgvBanco.AllowUserToCloneRow = False
        Me.DgvBanco.AllowUserToDeleteRows = False
        Me.DgvBanco.AllowUserToResizeColumns = False
        Me.DgvBanco.AllowUserToSort = False
        Me.DgvBanco.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvBanco.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Flat
        Me.DgvBanco.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvBanco.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvBanco.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvBanco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvBanco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvBanco.Columns.Add(Me.ClFechaB)
        Me.DgvBanco.Columns.Add(Me.ClFValorB)
        Me.DgvBanco.Columns.Add(Me.ClDocumentoB)
        Me.DgvBanco.Columns.Add(Me.ClCCosteB)
        Me.DgvBanco.Columns.Add(Me.ClComentarioB)
        Me.DgvBanco.Columns.Add(Me.ClDebeB)
        Me.DgvBanco.Columns.Add(Me.ClHaberB)
        Me.DgvBanco.Columns.Add(Me.ClSaldoB)
        Me.DgvBanco.Columns.Add(Me.ClRevisaB)
        Me.DgvBanco.DataTable = Nothing
        Me.DgvBanco.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvBanco.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Flat
        Me.DgvBanco.DefaultCellStyle.Font = Nothing
        Me.DgvBanco.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvBanco.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvBanco.EditorValue = Nothing
        Me.DgvBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvBanco.Location = New System.Drawing.Point(12, 295)
        Me.DgvBanco.MarkFormAsModified = True
        Me.DgvBanco.Name = "DgvBanco"
        Me.DgvBanco.ReadOnly = True
        Me.DgvBanco.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvBanco.RowsDefaultCellStyle.Font = Nothing
        Me.DgvBanco.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvBanco.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvBanco.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvBanco.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Raised
        Me.DgvBanco.RowsEditingCellStyle.Font = Nothing
        Me.DgvBanco.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvBanco.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvBanco.Size = New System.Drawing.Size(991, 337)
        Me.DgvBanco.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvBanco.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvBanco.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvBanco.TabIndex = 15
        Me.DgvBanco.ThemeEnabled = False
        '
        'ClFechaB
        '
        Me.ClFechaB.ButtonImage = Nothing
        Me.ClFechaB.ColumnTitle = "Fecha"
        Me.ClFechaB.DataBaseField = Nothing
        Me.ClFechaB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaB.DefaultCellStyle.Font = Nothing
        Me.ClFechaB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaB.FillWeight = CType(100, Byte)
        Me.ClFechaB.Name = "ClFechaB"
        DGVDatePickerCell19.DataValue = Nothing
        DGVDatePickerCell19.ShowButton = False
        Me.ClFechaB.SummaryCell = DGVDatePickerCell19
        Me.ClFechaB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaB.SummaryCellStyle.Font = Nothing
        Me.ClFechaB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaB.ToolTipText = Nothing
        Me.ClFechaB.Width = 80
        '
        'ClFValorB
        '
        Me.ClFValorB.ButtonImage = Nothing
        Me.ClFValorB.ColumnTitle = "Fecha Valor"
        Me.ClFValorB.DataBaseField = Nothing
        Me.ClFValorB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFValorB.DefaultCellStyle.Font = Nothing
        Me.ClFValorB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFValorB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFValorB.FillWeight = CType(100, Byte)
        Me.ClFValorB.Name = "ClFValorB"
        DGVDatePickerCell20.DataValue = Nothing
        DGVDatePickerCell20.ShowButton = False
        Me.ClFValorB.SummaryCell = DGVDatePickerCell20
        Me.ClFValorB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFValorB.SummaryCellStyle.Font = Nothing
        Me.ClFValorB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFValorB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFValorB.ToolTipText = Nothing
        Me.ClFValorB.Width = 80
        '
        'ClDocumentoB
        '
        Me.ClDocumentoB.ButtonImage = Nothing
        Me.ClDocumentoB.ColumnTitle = "Nº Documento"
        Me.ClDocumentoB.DataBaseField = Nothing
        Me.ClDocumentoB.DataTable = Nothing
        Me.ClDocumentoB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDocumentoB.DefaultCellStyle.Font = Nothing
        Me.ClDocumentoB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDocumentoB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDocumentoB.FillWeight = CType(100, Byte)
        Me.ClDocumentoB.Name = "ClDocumentoB"
        Me.ClDocumentoB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDocumentoB.RelatedForm = Nothing
        DGVTextBoxCell43.DataTable = Nothing
        DGVTextBoxCell43.DataValue = ""
        DGVTextBoxCell43.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell43.ShowButton = False
        Me.ClDocumentoB.SummaryCell = DGVTextBoxCell43
        Me.ClDocumentoB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDocumentoB.SummaryCellStyle.Font = Nothing
        Me.ClDocumentoB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDocumentoB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDocumentoB.ToolTipText = "Número de documento del asiento"
        '
        'ClCCosteB
        '
        Me.ClCCosteB.ButtonImage = Nothing
        Me.ClCCosteB.ColumnTitle = "C. Coste"
        Me.ClCCosteB.DataBaseField = Nothing
        Me.ClCCosteB.DataTable = Nothing
        Me.ClCCosteB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCosteB.DefaultCellStyle.Font = Nothing
        Me.ClCCosteB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCosteB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCosteB.FillWeight = CType(100, Byte)
        Me.ClCCosteB.Name = "ClCCosteB"
        Me.ClCCosteB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCCosteB.RelatedForm = Nothing
        DGVTextBoxCell44.DataTable = Nothing
        DGVTextBoxCell44.DataValue = ""
        DGVTextBoxCell44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell44.ShowButton = False
        Me.ClCCosteB.SummaryCell = DGVTextBoxCell44
        Me.ClCCosteB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCosteB.SummaryCellStyle.Font = Nothing
        Me.ClCCosteB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCosteB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCosteB.ToolTipText = "Centro de coste al que pertenece el apunte"
        Me.ClCCosteB.Width = 60
        '
        'ClComentarioB
        '
        Me.ClComentarioB.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClComentarioB.ButtonImage = Nothing
        Me.ClComentarioB.ColumnTitle = "Comentario"
        Me.ClComentarioB.DataBaseField = Nothing
        Me.ClComentarioB.DataTable = Nothing
        Me.ClComentarioB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentarioB.DefaultCellStyle.Font = Nothing
        Me.ClComentarioB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentarioB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentarioB.FillWeight = CType(100, Byte)
        Me.ClComentarioB.Name = "ClComentarioB"
        Me.ClComentarioB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentarioB.RelatedForm = Nothing
        DGVTextBoxCell45.DataTable = Nothing
        DGVTextBoxCell45.DataValue = ""
        DGVTextBoxCell45.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell45.ShowButton = False
        Me.ClComentarioB.SummaryCell = DGVTextBoxCell45
        Me.ClComentarioB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentarioB.SummaryCellStyle.Font = Nothing
        Me.ClComentarioB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentarioB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentarioB.ToolTipText = "Comentario descriptivo del apunte"
        Me.ClComentarioB.Width = 309
        '
        'ClDebeB
        '
        Me.ClDebeB.ButtonImage = Nothing
        Me.ClDebeB.ColumnTitle = "Debe"
        Me.ClDebeB.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDebeB.DataBaseField = Nothing
        Me.ClDebeB.Decimals = CType(2, Byte)
        Me.ClDebeB.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebeB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebeB.DefaultCellStyle.Font = Nothing
        Me.ClDebeB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebeB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebeB.FillWeight = CType(100, Byte)
        Me.ClDebeB.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClDebeB.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClDebeB.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDebeB.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClDebeB.Name = "ClDebeB"
        Me.ClDebeB.ShowSummaryCell = True
        DgvNumericCell19.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.Decimals = CType(2, Byte)
        DgvNumericCell19.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell19.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell19.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell19.ShowButton = False
        Me.ClDebeB.SummaryCell = DgvNumericCell19
        Me.ClDebeB.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebeB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebeB.SummaryCellStyle.Font = Nothing
        Me.ClDebeB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebeB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebeB.ToolTipText = "Importe al debe"
        '
        'ClHaberB
        '
        Me.ClHaberB.ButtonImage = Nothing
        Me.ClHaberB.ColumnTitle = "Haber"
        Me.ClHaberB.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClHaberB.DataBaseField = Nothing
        Me.ClHaberB.Decimals = CType(2, Byte)
        Me.ClHaberB.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaberB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaberB.DefaultCellStyle.Font = Nothing
        Me.ClHaberB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaberB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaberB.FillWeight = CType(100, Byte)
        Me.ClHaberB.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClHaberB.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClHaberB.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClHaberB.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClHaberB.Name = "ClHaberB"
        Me.ClHaberB.ShowSummaryCell = True
        DgvNumericCell20.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.Decimals = CType(2, Byte)
        DgvNumericCell20.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell20.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell20.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell20.ShowButton = False
        Me.ClHaberB.SummaryCell = DgvNumericCell20
        Me.ClHaberB.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaberB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaberB.SummaryCellStyle.Font = Nothing
        Me.ClHaberB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaberB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaberB.ToolTipText = "Importe al haber"
        '
        'ClSaldoB
        '
        Me.ClSaldoB.ButtonImage = Nothing
        Me.ClSaldoB.ColumnTitle = "Saldo"
        Me.ClSaldoB.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClSaldoB.DataBaseField = Nothing
        Me.ClSaldoB.Decimals = CType(2, Byte)
        Me.ClSaldoB.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSaldoB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSaldoB.DefaultCellStyle.Font = Nothing
        Me.ClSaldoB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSaldoB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSaldoB.FillWeight = CType(100, Byte)
        Me.ClSaldoB.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSaldoB.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSaldoB.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSaldoB.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClSaldoB.Name = "ClSaldoB"
        Me.ClSaldoB.ShowSummaryCell = True
        DgvNumericCell21.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.Decimals = CType(2, Byte)
        DgvNumericCell21.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell21.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell21.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell21.ShowButton = False
        Me.ClSaldoB.SummaryCell = DgvNumericCell21
        Me.ClSaldoB.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSaldoB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSaldoB.SummaryCellStyle.Font = Nothing
        Me.ClSaldoB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSaldoB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSaldoB.ToolTipText = "Saldo arrastrado (debe-haber acumulado por cada fila)"
        '
        'ClRevisaB
        '
        Me.ClRevisaB.ButtonImage = Nothing
        Me.ClRevisaB.ColumnTitle = "Conciliado"
        Me.ClRevisaB.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClRevisaB.DataBaseField = Nothing
        Me.ClRevisaB.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClRevisaB.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRevisaB.DefaultCellStyle.Font = Nothing
        Me.ClRevisaB.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRevisaB.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRevisaB.FillWeight = CType(100, Byte)
        Me.ClRevisaB.Name = "ClRevisaB"
        DgvCheckBoxCell5.DataValue = False
        DgvCheckBoxCell5.ShowButton = False
        Me.ClRevisaB.SummaryCell = DgvCheckBoxCell5
        Me.ClRevisaB.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClRevisaB.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRevisaB.SummaryCellStyle.Font = Nothing
        Me.ClRevisaB.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRevisaB.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRevisaB.ToolTipText = Nothing
        Me.ClRevisaB.Width = 60
        '
        'DgvDetalles
        '
        Me.DgvDetalles.AllowUserToAddRows = False
        Me.DgvDetalles.AllowUserToCloneRow = False
        Me.DgvDetalles.AllowUserToDeleteRows = False
        Me.DgvDetalles.AllowUserToResizeColumns = False
        Me.DgvDetalles.AllowUserToSort = False
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Flat
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDetalles.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalles.Columns.Add(Me.ClIDApunte)
        Me.DgvDetalles.Columns.Add(Me.ClEjercicio)
        Me.DgvDetalles.Columns.Add(Me.ClAsiento)
        Me.DgvDetalles.Columns.Add(Me.ClFechaAsiento)
        Me.DgvDetalles.Columns.Add(Me.ClFechaValor)
        Me.DgvDetalles.Columns.Add(Me.ClDocumento)
        Me.DgvDetalles.Columns.Add(Me.ClCCoste)
        Me.DgvDetalles.Columns.Add(Me.ClComentario)
        Me.DgvDetalles.Columns.Add(Me.ClDebe)
        Me.DgvDetalles.Columns.Add(Me.ClHaber)
        Me.DgvDetalles.Columns.Add(Me.ClSaldo)
        Me.DgvDetalles.Columns.Add(Me.ClRevisado)
        Me.DgvDetalles.DataTable = Nothing
        Me.DgvDetalles.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalles.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Flat
        Me.DgvDetalles.DefaultCellStyle.Font = Nothing
        Me.DgvDetalles.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalles.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalles.EditorValue = Nothing
        Me.DgvDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalles.Location = New System.Drawing.Point(12, 96)
        Me.DgvDetalles.MarkFormAsModified = True
        Me.DgvDetalles.Name = "DgvDetalles"
        Me.DgvDetalles.ReadOnly = True
        Me.DgvDetalles.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalles.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalles.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalles.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalles.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalles.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Raised
        Me.DgvDetalles.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalles.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalles.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalles.Size = New System.Drawing.Size(991, 173)
        Me.DgvDetalles.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalles.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalles.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalles.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalles.TabIndex = 13
        '
        'ClIDApunte
        '
        Me.ClIDApunte.ButtonImage = Nothing
        Me.ClIDApunte.ColumnTitle = "ID Apunte"
        Me.ClIDApunte.DataBaseField = Nothing
        Me.ClIDApunte.DataTable = Nothing
        Me.ClIDApunte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.DefaultCellStyle.Font = Nothing
        Me.ClIDApunte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIDApunte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.FillWeight = CType(100, Byte)
        Me.ClIDApunte.Name = "ClIDApunte"
        Me.ClIDApunte.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIDApunte.RelatedForm = Nothing
        DGVTextBoxCell46.DataTable = Nothing
        DGVTextBoxCell46.DataValue = ""
        DGVTextBoxCell46.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell46.ShowButton = False
        Me.ClIDApunte.SummaryCell = DGVTextBoxCell46
        Me.ClIDApunte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.SummaryCellStyle.Font = Nothing
        Me.ClIDApunte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIDApunte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.ToolTipText = Nothing
        Me.ClIDApunte.Visible = False
        '
        'ClEjercicio
        '
        Me.ClEjercicio.ButtonImage = Nothing
        Me.ClEjercicio.ColumnTitle = "Ejercicio"
        Me.ClEjercicio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClEjercicio.DataBaseField = Nothing
        Me.ClEjercicio.Decimals = CType(0, Byte)
        Me.ClEjercicio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEjercicio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.DefaultCellStyle.Font = Nothing
        Me.ClEjercicio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEjercicio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.FillWeight = CType(100, Byte)
        Me.ClEjercicio.MaxRangeValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClEjercicio.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClEjercicio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEjercicio.Name = "ClEjercicio"
        DgvNumericCell22.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.Decimals = CType(0, Byte)
        DgvNumericCell22.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell22.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell22.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.ShowButton = False
        Me.ClEjercicio.SummaryCell = DgvNumericCell22
        Me.ClEjercicio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEjercicio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.SummaryCellStyle.Font = Nothing
        Me.ClEjercicio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEjercicio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.ToolTipText = "Ejercicio al que pertenece el apunte"
        Me.ClEjercicio.Width = 60
        '
        'ClAsiento
        '
        Me.ClAsiento.ButtonImage = Nothing
        Me.ClAsiento.ColumnTitle = "Nº Asiento"
        Me.ClAsiento.DataBaseField = Nothing
        Me.ClAsiento.DataTable = Nothing
        Me.ClAsiento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAsiento.DefaultCellStyle.Font = Nothing
        Me.ClAsiento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAsiento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAsiento.FillWeight = CType(100, Byte)
        Me.ClAsiento.Name = "ClAsiento"
        Me.ClAsiento.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClAsiento.RelatedForm = Nothing
        DGVTextBoxCell47.DataTable = Nothing
        DGVTextBoxCell47.DataValue = ""
        DGVTextBoxCell47.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell47.ShowButton = False
        Me.ClAsiento.SummaryCell = DGVTextBoxCell47
        Me.ClAsiento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAsiento.SummaryCellStyle.Font = Nothing
        Me.ClAsiento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAsiento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAsiento.ToolTipText = "Número de asiento del apunte"
        Me.ClAsiento.Width = 70
        '
        'ClFechaAsiento
        '
        Me.ClFechaAsiento.ButtonImage = Nothing
        Me.ClFechaAsiento.ColumnTitle = "Fecha"
        Me.ClFechaAsiento.DataBaseField = Nothing
        Me.ClFechaAsiento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.DefaultCellStyle.Font = Nothing
        Me.ClFechaAsiento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.FillWeight = CType(100, Byte)
        Me.ClFechaAsiento.Name = "ClFechaAsiento"
        DGVDatePickerCell21.DataValue = Nothing
        DGVDatePickerCell21.ShowButton = False
        Me.ClFechaAsiento.SummaryCell = DGVDatePickerCell21
        Me.ClFechaAsiento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.SummaryCellStyle.Font = Nothing
        Me.ClFechaAsiento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.ToolTipText = "Fecha de Asiento"
        Me.ClFechaAsiento.Width = 80
        '
        'ClFechaValor
        '
        Me.ClFechaValor.ButtonImage = Nothing
        Me.ClFechaValor.ColumnTitle = "Fecha Valor"
        Me.ClFechaValor.DataBaseField = Nothing
        Me.ClFechaValor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.DefaultCellStyle.Font = Nothing
        Me.ClFechaValor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaValor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.FillWeight = CType(100, Byte)
        Me.ClFechaValor.Name = "ClFechaValor"
        DGVDatePickerCell22.DataValue = Nothing
        DGVDatePickerCell22.ShowButton = False
        Me.ClFechaValor.SummaryCell = DGVDatePickerCell22
        Me.ClFechaValor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.SummaryCellStyle.Font = Nothing
        Me.ClFechaValor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaValor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.ToolTipText = "Fecha valor del Asiento"
        Me.ClFechaValor.Width = 80
        '
        'ClDocumento
        '
        Me.ClDocumento.ButtonImage = Nothing
        Me.ClDocumento.ColumnTitle = "Nº Documento"
        Me.ClDocumento.DataBaseField = Nothing
        Me.ClDocumento.DataTable = Nothing
        Me.ClDocumento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDocumento.DefaultCellStyle.Font = Nothing
        Me.ClDocumento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDocumento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDocumento.FillWeight = CType(100, Byte)
        Me.ClDocumento.Name = "ClDocumento"
        Me.ClDocumento.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDocumento.RelatedForm = Nothing
        DGVTextBoxCell48.DataTable = Nothing
        DGVTextBoxCell48.DataValue = ""
        DGVTextBoxCell48.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell48.ShowButton = False
        Me.ClDocumento.SummaryCell = DGVTextBoxCell48
        Me.ClDocumento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDocumento.SummaryCellStyle.Font = Nothing
        Me.ClDocumento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDocumento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDocumento.ToolTipText = "Número de documento del asiento"
        '
        'ClCCoste
        '
        Me.ClCCoste.ButtonImage = Nothing
        Me.ClCCoste.ColumnTitle = "C. Coste"
        Me.ClCCoste.DataBaseField = Nothing
        Me.ClCCoste.DataTable = Nothing
        Me.ClCCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.Font = Nothing
        Me.ClCCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.FillWeight = CType(100, Byte)
        Me.ClCCoste.Name = "ClCCoste"
        Me.ClCCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCCoste.RelatedForm = Nothing
        DGVTextBoxCell49.DataTable = Nothing
        DGVTextBoxCell49.DataValue = ""
        DGVTextBoxCell49.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell49.ShowButton = False
        Me.ClCCoste.SummaryCell = DGVTextBoxCell49
        Me.ClCCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.Font = Nothing
        Me.ClCCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.ToolTipText = "Centro de coste al que pertenece el apunte"
        Me.ClCCoste.Width = 60
        '
        'ClComentario
        '
        Me.ClComentario.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClComentario.ButtonImage = Nothing
        Me.ClComentario.ColumnTitle = "Comentario"
        Me.ClComentario.DataBaseField = Nothing
        Me.ClComentario.DataTable = Nothing
        Me.ClComentario.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.Font = Nothing
        Me.ClComentario.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.FillWeight = CType(100, Byte)
        Me.ClComentario.Name = "ClComentario"
        Me.ClComentario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentario.RelatedForm = Nothing
        DGVTextBoxCell50.DataTable = Nothing
        DGVTextBoxCell50.DataValue = ""
        DGVTextBoxCell50.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell50.ShowButton = False
        Me.ClComentario.SummaryCell = DGVTextBoxCell50
        Me.ClComentario.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.Font = Nothing
        Me.ClComentario.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.ToolTipText = "Comentario descriptivo del apunte"
        Me.ClComentario.Width = 184
        '
        'ClDebe
        '
        Me.ClDebe.ButtonImage = Nothing
        Me.ClDebe.ColumnTitle = "Debe"
        Me.ClDebe.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDebe.DataBaseField = Nothing
        Me.ClDebe.Decimals = CType(2, Byte)
        Me.ClDebe.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.Font = Nothing
        Me.ClDebe.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.FillWeight = CType(100, Byte)
        Me.ClDebe.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClDebe.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClDebe.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDebe.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClDebe.Name = "ClDebe"
        Me.ClDebe.ShowSummaryCell = True
        DgvNumericCell23.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell23.Decimals = CType(2, Byte)
        DgvNumericCell23.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell23.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell23.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell23.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell23.ShowButton = False
        Me.ClDebe.SummaryCell = DgvNumericCell23
        Me.ClDebe.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.Font = Nothing
        Me.ClDebe.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.ToolTipText = "Importe al debe"
        '
        'ClHaber
        '
        Me.ClHaber.ButtonImage = Nothing
        Me.ClHaber.ColumnTitle = "Haber"
        Me.ClHaber.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClHaber.DataBaseField = Nothing
        Me.ClHaber.Decimals = CType(2, Byte)
        Me.ClHaber.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.Font = Nothing
        Me.ClHaber.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.FillWeight = CType(100, Byte)
        Me.ClHaber.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClHaber.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClHaber.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClHaber.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClHaber.Name = "ClHaber"
        Me.ClHaber.ShowSummaryCell = True
        DgvNumericCell24.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.Decimals = CType(2, Byte)
        DgvNumericCell24.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell24.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell24.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell24.ShowButton = False
        Me.ClHaber.SummaryCell = DgvNumericCell24
        Me.ClHaber.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.Font = Nothing
        Me.ClHaber.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.ToolTipText = "Importe al haber"
        '
        'ClSaldo
        '
        Me.ClSaldo.ButtonImage = Nothing
        Me.ClSaldo.ColumnTitle = "Saldo"
        Me.ClSaldo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClSaldo.DataBaseField = Nothing
        Me.ClSaldo.Decimals = CType(2, Byte)
        Me.ClSaldo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSaldo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSaldo.DefaultCellStyle.Font = Nothing
        Me.ClSaldo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSaldo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSaldo.FillWeight = CType(100, Byte)
        Me.ClSaldo.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSaldo.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSaldo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSaldo.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClSaldo.Name = "ClSaldo"
        Me.ClSaldo.ShowSummaryCell = True
        DgvNumericCell25.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.Decimals = CType(2, Byte)
        DgvNumericCell25.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell25.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell25.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell25.ShowButton = False
        Me.ClSaldo.SummaryCell = DgvNumericCell25
        Me.ClSaldo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSaldo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSaldo.SummaryCellStyle.Font = Nothing
        Me.ClSaldo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSaldo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSaldo.ToolTipText = "Saldo arrastrado (debe-haber acumulado por cada fila)"
        '
        'ClRevisado
        '
        Me.ClRevisado.ButtonImage = Nothing
        Me.ClRevisado.ColumnTitle = "Conciliado"
        Me.ClRevisado.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClRevisado.DataBaseField = Nothing
        Me.ClRevisado.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClRevisado.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRevisado.DefaultCellStyle.Font = Nothing
        Me.ClRevisado.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRevisado.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRevisado.FillWeight = CType(100, Byte)
        Me.ClRevisado.Name = "ClRevisado"
        DgvCheckBoxCell6.DataValue = False
        DgvCheckBoxCell6.ShowButton = False
        Me.ClRevisado.SummaryCell = DgvCheckBoxCell6
        Me.ClRevisado.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClRevisado.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRevisado.SummaryCellStyle.Font = Nothing
        Me.ClRevisado.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRevisado.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRevisado.ToolTipText = "Indica si el apunte ha sido marcado como revisado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar F6 o la barra espaciad" &
    "ora para activar / desactivar el revisado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar Intro para ver el asie" &
    "nto completo en una nueva ventana."
        Me.ClRevisado.Width = 55
        '
        'LblDgvBanco
        '
        Me.LblDgvBanco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDgvBanco.BackColor = System.Drawing.Color.LightGreen
        Me.LblDgvBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDgvBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDgvBanco.ForeColor = System.Drawing.Color.Navy
        Me.LblDgvBanco.Location = New System.Drawing.Point(12, 272)
        Me.LblDgvBanco.Name = "LblDgvBanco"
        Me.LblDgvBanco.Size = New System.Drawing.Size(991, 20)
        Me.LblDgvBanco.TabIndex = 14
        Me.LblDgvBanco.Text = "Extracto Banco"
        Me.LblDgvBanco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDgvContabilidad
        '
        Me.LblDgvContabilidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDgvContabilidad.BackColor = System.Drawing.Color.LightGreen
        Me.LblDgvContabilidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDgvContabilidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDgvContabilidad.ForeColor = System.Drawing.Color.Navy
        Me.LblDgvContabilidad.Location = New System.Drawing.Point(12, 73)
        Me.LblDgvContabilidad.Name = "LblDgvContabilidad"
        Me.LblDgvContabilidad.Size = New System.Drawing.Size(991, 20)
        Me.LblDgvContabilidad.TabIndex = 12
        Me.LblDgvContabilidad.Text = "Nuestra Contabilidad"
        Me.LblDgvContabilidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFechaH
        '
        Me.LblFechaH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFechaH.AutoSize = True
        Me.LblFechaH.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaH.Location = New System.Drawing.Point(705, 34)
        Me.LblFechaH.Name = "LblFechaH"
        Me.LblFechaH.Size = New System.Drawing.Size(68, 13)
        Me.LblFechaH.TabIndex = 8
        Me.LblFechaH.Text = "Hasta Fecha"
        Me.LblFechaH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFechaD
        '
        Me.lblFechaD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFechaD.AutoSize = True
        Me.lblFechaD.BackColor = System.Drawing.SystemColors.Control
        Me.lblFechaD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFechaD.Location = New System.Drawing.Point(578, 34)
        Me.lblFechaD.Name = "lblFechaD"
        Me.lblFechaD.Size = New System.Drawing.Size(71, 13)
        Me.lblFechaD.TabIndex = 6
        Me.lblFechaD.Text = "Desde Fecha"
        Me.lblFechaD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaH
        '
        Me.TxtFechaH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaH.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaH.DataBaseField = Nothing
        Me.TxtFechaH.DateValue = Nothing
        Me.TxtFechaH.DropDownHeight = 1
        Me.TxtFechaH.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaH.IntegralHeight = False
        Me.TxtFechaH.Location = New System.Drawing.Point(708, 50)
        Me.TxtFechaH.Name = "TxtFechaH"
        Me.TxtFechaH.Size = New System.Drawing.Size(121, 21)
        Me.TxtFechaH.TabIndex = 9
        '
        'txtFechaD
        '
        Me.txtFechaD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFechaD.BackColor = System.Drawing.SystemColors.Window
        Me.txtFechaD.DataBaseField = Nothing
        Me.txtFechaD.DateValue = Nothing
        Me.txtFechaD.DropDownHeight = 1
        Me.txtFechaD.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtFechaD.IntegralHeight = False
        Me.txtFechaD.Location = New System.Drawing.Point(581, 50)
        Me.txtFechaD.Name = "txtFechaD"
        Me.txtFechaD.Size = New System.Drawing.Size(121, 21)
        Me.txtFechaD.TabIndex = 7
        '
        'lblDescripcion
        '
        Me.lblDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescripcion.AutoSize = True
        Me.lblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescripcion.Location = New System.Drawing.Point(146, 34)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(145, 13)
        Me.lblDescripcion.TabIndex = 4
        Me.lblDescripcion.Text = "Descripción Cuenta Contable"
        Me.lblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCuenta
        '
        Me.lblCuenta.AutoSize = True
        Me.lblCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.lblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCuenta.Location = New System.Drawing.Point(9, 34)
        Me.lblCuenta.Name = "lblCuenta"
        Me.lblCuenta.Size = New System.Drawing.Size(86, 13)
        Me.lblCuenta.TabIndex = 1
        Me.lblCuenta.Text = "Cuenta Contable"
        Me.lblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmConciliacionBancaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 637)
        Me.Controls.Add(Me.CmbRevisados)
        Me.Controls.Add(Me.LblConciliado)
        Me.Controls.Add(Me.CmdSearchCuenta)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Controls.Add(Me.DgvBanco)
        Me.Controls.Add(Me.DgvDetalles)
        Me.Controls.Add(Me.LblDgvBanco)
        Me.Controls.Add(Me.LblDgvContabilidad)
        Me.Controls.Add(Me.LblFechaH)
        Me.Controls.Add(Me.lblFechaD)
        Me.Controls.Add(Me.TxtFechaH)
        Me.Controls.Add(Me.txtFechaD)
        Me.Controls.Add(Me.lblDescripcion)
        Me.Controls.Add(Me.TxtDescripcion)
        Me.Controls.Add(Me.lblCuenta)
        Me.Controls.Add(Me.StripLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmConciliacionBancaria"
        Me.Text = "Conciliación Bancaria"
        Me.StripLista.ResumeLayout(False)
        Me.StripLista.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
