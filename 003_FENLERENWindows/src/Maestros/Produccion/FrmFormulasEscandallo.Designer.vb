Namespace Maestros.Produccion
Partial Class FrmFormulasEscandallo
    Inherits FENLEREN.Windows.Components.BaseWindow

  'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
  'Se puede modificar usando el Diseñador de Windows Forms.  
  'No lo modifique con el editor de código.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
      Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DGVTextBoxCell25 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DGVTextBoxCell27 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DGVColumnFieldRelation10 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
      Dim DGVTextBoxCell26 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DgvCheckBoxCell11 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell
      Dim DGVColumnFieldRelation11 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
      Dim DGVTextBoxCell28 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DGVComboBoxCell5 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
      Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
      Dim DgvCheckBoxCell12 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFormulasEscandallo))
      Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
      Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
      Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
      Dim DGVColumnFieldRelation12 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
      Dim DGVTextBoxCell29 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DgvCheckBoxCell13 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell
      Dim DGVColumnFieldRelation13 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
      Dim DGVTextBoxCell30 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DGVComboBoxCell6 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
      Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
      Me.ClSPDescripcionArticulo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClSPDescripcionVariante = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TxtDescripcionArticulo = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtDescripcionCatOperario = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtDescripcionTipoMaquina = New FENLEREN.Windows.BaseControls.TextBox
      Me.ClMPDescripcionArticulo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClMPDescripcionVariante = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TbGeneral = New System.Windows.Forms.TabControl
      Me.TbpGeneral = New System.Windows.Forms.TabPage
      Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
      Me.DGVSubProductos = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClSPArticulo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TArticulosSubProducto = New FENLEREN.Data.Maestros.Articulos.Articulos
      Me.ClSPVarianteVariable = New Pribeza.WinForms.DGVCheckBoxColumn
      Me.ClSPVariante = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TVariantesSubProducto = New FENLEREN.Data.Maestros.Articulos.Variantes
      Me.ClSPUndMedida = New Pribeza.WinForms.DGVComboBoxColumn
      Me.ClSPUnidades = New Pribeza.WinForms.DGVNumericColumn
      Me.ClSPReciclaje = New Pribeza.WinForms.DGVCheckBoxColumn
      Me.TSubProducto = New FENLEREN.Data.Maestros.Produccion.SubProductoEscandallo
      Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
      Me.TxtDescripcionVariante = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblDescripcionVariante = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchVariante = New Pribeza.WinForms.SearchButton
      Me.TxtVariante = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblVariante = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchArticulo = New Pribeza.WinForms.SearchButton
      Me.TxtArticulo = New FENLEREN.Windows.BaseControls.TextBox
      Me.TArticulosFabricar = New FENLEREN.Data.Maestros.Articulos.Articulos
      Me.LblArticulo = New FENLEREN.Windows.BaseControls.Label
      Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
      Me.LblDescripcionArticulo = New FENLEREN.Windows.BaseControls.Label
      Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
      Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label
      Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox
      Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
      Me.LblUndMedida = New FENLEREN.Windows.BaseControls.Label
      Me.CmbUndMedida = New FENLEREN.Windows.BaseControls.ComboBox
      Me.TxtCatOperario = New FENLEREN.Windows.BaseControls.TextBox
      Me.TCategorias = New FENLEREN.Data.Maestros.Otros.CategoriasOperario
      Me.TxtTipoMaquina = New FENLEREN.Windows.BaseControls.TextBox
      Me.TTipoMaquinas = New FENLEREN.Data.Maestros.Produccion.TipoMaquinas
      Me.TxtPiezasHora = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.CmdSearchOperario = New Pribeza.WinForms.SearchButton
      Me.CmdSearchMaquina = New Pribeza.WinForms.SearchButton
      Me.LblCatOperario = New FENLEREN.Windows.BaseControls.Label
      Me.LblDescripcionCatOperario = New FENLEREN.Windows.BaseControls.Label
      Me.LblTipoMaquina = New FENLEREN.Windows.BaseControls.Label
      Me.LblDescripcionTipoMaquina = New FENLEREN.Windows.BaseControls.Label
      Me.LblPiezasHora = New FENLEREN.Windows.BaseControls.Label
      Me.PnOpciones = New System.Windows.Forms.Panel
      Me.ChkImprimir = New Pribeza.WinForms.CheckBox
      Me.ChkVarianteVariable = New Pribeza.WinForms.CheckBox
      Me.DgvTitleMateriasPrimas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.DgvTitleSubProductos = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.DGVMateriasPrimas = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClMPArticulo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TArticulosMatPrima = New FENLEREN.Data.Maestros.Articulos.Articulos
      Me.ClMPVarianteVariable = New Pribeza.WinForms.DGVCheckBoxColumn
      Me.ClMPVariante = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TVariantesMatPrima = New FENLEREN.Data.Maestros.Articulos.Variantes
      Me.ClMPUndMedida = New Pribeza.WinForms.DGVComboBoxColumn
      Me.ClMPUnidades = New Pribeza.WinForms.DGVNumericColumn
      Me.TEscandallo = New FENLEREN.Data.Maestros.Produccion.MateriasEscandallo
      Me.TbObservaciones = New System.Windows.Forms.TabPage
      Me.RichTextBox1 = New Pribeza.WinForms.RichTextBox
      Me.TbpDocumentacion = New System.Windows.Forms.TabPage
      Me.DocumentControl = New FENLEREN.Windows.BaseControls.DocumentControl
      Me.TFormulas = New FENLEREN.Data.Maestros.Produccion.FormulasEscandallo
      Me.TVariantesFabricar = New FENLEREN.Data.Maestros.Articulos.Variantes
      Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
      Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
      Me.TsClonaFormula = New System.Windows.Forms.ToolStripButton
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TbGeneral.SuspendLayout()
      Me.TbpGeneral.SuspendLayout()
      Me.MainLayout.SuspendLayout()
      CType(Me.DGVSubProductos, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TableLayoutPanel1.SuspendLayout()
      Me.TableLayoutPanel2.SuspendLayout()
      Me.PnOpciones.SuspendLayout()
      CType(Me.DGVMateriasPrimas, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TbObservaciones.SuspendLayout()
      Me.TbpDocumentacion.SuspendLayout()
      CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SecondaryStrip.SuspendLayout()
      Me.SuspendLayout()
      '
      'ClSPDescripcionArticulo
      '
      Me.ClSPDescripcionArticulo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClSPDescripcionArticulo.ButtonImage = Nothing
      Me.ClSPDescripcionArticulo.ColumnTitle = "Descripción"
      Me.ClSPDescripcionArticulo.DataBaseField = Nothing
      Me.ClSPDescripcionArticulo.DataTable = Nothing
      Me.ClSPDescripcionArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionArticulo.DefaultCellStyle.Font = Nothing
      Me.ClSPDescripcionArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionArticulo.FillWeight = CType(100, Byte)
      Me.ClSPDescripcionArticulo.Name = "ClSPDescripcionArticulo"
      Me.ClSPDescripcionArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClSPDescripcionArticulo.ReadOnly = True
      Me.ClSPDescripcionArticulo.RelatedForm = Nothing
      DGVTextBoxCell5.DataTable = Nothing
      DGVTextBoxCell5.DataValue = ""
      DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell5.ShowButton = False
      Me.ClSPDescripcionArticulo.SummaryCell = DGVTextBoxCell5
      Me.ClSPDescripcionArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionArticulo.SummaryCellStyle.Font = Nothing
      Me.ClSPDescripcionArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionArticulo.ToolTipText = "Descripcion del Artículo resultante de la fabricación"
      Me.ClSPDescripcionArticulo.Width = 162
      '
      'ClSPDescripcionVariante
      '
      Me.ClSPDescripcionVariante.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClSPDescripcionVariante.ButtonImage = Nothing
      Me.ClSPDescripcionVariante.ColumnTitle = "Descripción"
      Me.ClSPDescripcionVariante.DataBaseField = Nothing
      Me.ClSPDescripcionVariante.DataTable = Nothing
      Me.ClSPDescripcionVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionVariante.DefaultCellStyle.Font = Nothing
      Me.ClSPDescripcionVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionVariante.FillWeight = CType(100, Byte)
      Me.ClSPDescripcionVariante.Name = "ClSPDescripcionVariante"
      Me.ClSPDescripcionVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClSPDescripcionVariante.ReadOnly = True
      Me.ClSPDescripcionVariante.RelatedForm = Nothing
      DGVTextBoxCell6.DataTable = Nothing
      DGVTextBoxCell6.DataValue = ""
      DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell6.ShowButton = False
      Me.ClSPDescripcionVariante.SummaryCell = DGVTextBoxCell6
      Me.ClSPDescripcionVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionVariante.SummaryCellStyle.Font = Nothing
      Me.ClSPDescripcionVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPDescripcionVariante.ToolTipText = "Descripcion de la variante del Artículo resultante de la fabricación"
      Me.ClSPDescripcionVariante.Width = 162
      '
      'TxtDescripcionArticulo
      '
      Me.TxtDescripcionArticulo.BackColor = System.Drawing.SystemColors.Control
      Me.TxtDescripcionArticulo.DataBaseField = Nothing
      Me.TxtDescripcionArticulo.DataBaseValue = ""
      Me.TxtDescripcionArticulo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtDescripcionArticulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtDescripcionArticulo.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtDescripcionArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtDescripcionArticulo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtDescripcionArticulo.Location = New System.Drawing.Point(460, 21)
      Me.TxtDescripcionArticulo.Name = "TxtDescripcionArticulo"
      Me.TxtDescripcionArticulo.ReadOnly = True
      Me.TxtDescripcionArticulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtDescripcionArticulo.RelatedForm = Nothing
      Me.TxtDescripcionArticulo.RelatedTable = Nothing
      Me.TxtDescripcionArticulo.Size = New System.Drawing.Size(197, 20)
      Me.TxtDescripcionArticulo.TabIndex = 8
      Me.TxtDescripcionArticulo.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtDescripcionArticulo, "Descripción del artículo a fabricar")
      '
      'TxtDescripcionCatOperario
      '
      Me.TxtDescripcionCatOperario.BackColor = System.Drawing.SystemColors.Control
      Me.TxtDescripcionCatOperario.DataBaseField = Nothing
      Me.TxtDescripcionCatOperario.DataBaseValue = ""
      Me.TxtDescripcionCatOperario.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtDescripcionCatOperario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtDescripcionCatOperario.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtDescripcionCatOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtDescripcionCatOperario.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtDescripcionCatOperario.Location = New System.Drawing.Point(263, 21)
      Me.TxtDescripcionCatOperario.Name = "TxtDescripcionCatOperario"
      Me.TxtDescripcionCatOperario.ReadOnly = True
      Me.TxtDescripcionCatOperario.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtDescripcionCatOperario.RelatedForm = Nothing
      Me.TxtDescripcionCatOperario.RelatedTable = Nothing
      Me.TxtDescripcionCatOperario.Size = New System.Drawing.Size(214, 20)
      Me.TxtDescripcionCatOperario.TabIndex = 6
      Me.TxtDescripcionCatOperario.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtDescripcionCatOperario, "Descripción de la categoría de operario")
      '
      'TxtDescripcionTipoMaquina
      '
      Me.TxtDescripcionTipoMaquina.BackColor = System.Drawing.SystemColors.Control
      Me.TxtDescripcionTipoMaquina.DataBaseField = Nothing
      Me.TxtDescripcionTipoMaquina.DataBaseValue = ""
      Me.TxtDescripcionTipoMaquina.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtDescripcionTipoMaquina.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtDescripcionTipoMaquina.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtDescripcionTipoMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtDescripcionTipoMaquina.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtDescripcionTipoMaquina.Location = New System.Drawing.Point(592, 21)
      Me.TxtDescripcionTipoMaquina.Name = "TxtDescripcionTipoMaquina"
      Me.TxtDescripcionTipoMaquina.ReadOnly = True
      Me.TxtDescripcionTipoMaquina.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtDescripcionTipoMaquina.RelatedForm = Nothing
      Me.TxtDescripcionTipoMaquina.RelatedTable = Nothing
      Me.TxtDescripcionTipoMaquina.Size = New System.Drawing.Size(214, 20)
      Me.TxtDescripcionTipoMaquina.TabIndex = 11
      Me.TxtDescripcionTipoMaquina.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtDescripcionTipoMaquina, "Descripción del tipo de máquina")
      '
      'ClMPDescripcionArticulo
      '
      Me.ClMPDescripcionArticulo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClMPDescripcionArticulo.ButtonImage = Nothing
      Me.ClMPDescripcionArticulo.ColumnTitle = "Descripción"
      Me.ClMPDescripcionArticulo.DataBaseField = Nothing
      Me.ClMPDescripcionArticulo.DataTable = Nothing
      Me.ClMPDescripcionArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionArticulo.DefaultCellStyle.Font = Nothing
      Me.ClMPDescripcionArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionArticulo.FillWeight = CType(100, Byte)
      Me.ClMPDescripcionArticulo.Name = "ClMPDescripcionArticulo"
      Me.ClMPDescripcionArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClMPDescripcionArticulo.ReadOnly = True
      Me.ClMPDescripcionArticulo.RelatedForm = Nothing
      DGVTextBoxCell25.DataTable = Nothing
      DGVTextBoxCell25.DataValue = ""
      DGVTextBoxCell25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell25.ShowButton = False
      Me.ClMPDescripcionArticulo.SummaryCell = DGVTextBoxCell25
      Me.ClMPDescripcionArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionArticulo.SummaryCellStyle.Font = Nothing
      Me.ClMPDescripcionArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionArticulo.ToolTipText = "Descripción del artículo de la materia prima"
      Me.ClMPDescripcionArticulo.Width = 212
      '
      'ClMPDescripcionVariante
      '
      Me.ClMPDescripcionVariante.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClMPDescripcionVariante.ButtonImage = Nothing
      Me.ClMPDescripcionVariante.ColumnTitle = "Descripción"
      Me.ClMPDescripcionVariante.DataBaseField = Nothing
      Me.ClMPDescripcionVariante.DataTable = Nothing
      Me.ClMPDescripcionVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionVariante.DefaultCellStyle.Font = Nothing
      Me.ClMPDescripcionVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionVariante.FillWeight = CType(100, Byte)
      Me.ClMPDescripcionVariante.Name = "ClMPDescripcionVariante"
      Me.ClMPDescripcionVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClMPDescripcionVariante.ReadOnly = True
      Me.ClMPDescripcionVariante.RelatedForm = Nothing
      DGVTextBoxCell27.DataTable = Nothing
      DGVTextBoxCell27.DataValue = ""
      DGVTextBoxCell27.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell27.ShowButton = False
      Me.ClMPDescripcionVariante.SummaryCell = DGVTextBoxCell27
      Me.ClMPDescripcionVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionVariante.SummaryCellStyle.Font = Nothing
      Me.ClMPDescripcionVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPDescripcionVariante.ToolTipText = "Nombre de la variante del artículo de materia prima"
      Me.ClMPDescripcionVariante.Width = 212
      '
      'TbGeneral
      '
      Me.TbGeneral.Controls.Add(Me.TbpGeneral)
      Me.TbGeneral.Controls.Add(Me.TbObservaciones)
      Me.TbGeneral.Controls.Add(Me.TbpDocumentacion)
      Me.TbGeneral.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TbGeneral.Location = New System.Drawing.Point(0, 31)
      Me.TbGeneral.Name = "TbGeneral"
      Me.TbGeneral.SelectedIndex = 0
      Me.TbGeneral.Size = New System.Drawing.Size(954, 540)
      Me.TbGeneral.TabIndex = 0
      '
      'TbpGeneral
      '
      Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
      Me.TbpGeneral.Controls.Add(Me.MainLayout)
      Me.TbpGeneral.Location = New System.Drawing.Point(4, 22)
      Me.TbpGeneral.Name = "TbpGeneral"
      Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(3)
      Me.TbpGeneral.Size = New System.Drawing.Size(946, 514)
      Me.TbpGeneral.TabIndex = 0
      Me.TbpGeneral.Text = "General"
      '
      'MainLayout
      '
      Me.MainLayout.ColumnCount = 1
      Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.MainLayout.Controls.Add(Me.DGVSubProductos, 0, 6)
      Me.MainLayout.Controls.Add(Me.TableLayoutPanel1, 0, 0)
      Me.MainLayout.Controls.Add(Me.TableLayoutPanel2, 0, 1)
      Me.MainLayout.Controls.Add(Me.PnOpciones, 0, 2)
      Me.MainLayout.Controls.Add(Me.DgvTitleMateriasPrimas, 0, 3)
      Me.MainLayout.Controls.Add(Me.DgvTitleSubProductos, 0, 5)
      Me.MainLayout.Controls.Add(Me.DGVMateriasPrimas, 0, 4)
      Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
      Me.MainLayout.Location = New System.Drawing.Point(3, 3)
      Me.MainLayout.Name = "MainLayout"
      Me.MainLayout.RowCount = 7
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
      Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.MainLayout.Size = New System.Drawing.Size(940, 508)
      Me.MainLayout.TabIndex = 0
      '
      'DGVSubProductos
      '
      Me.DGVSubProductos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
      Me.DGVSubProductos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
      Me.DGVSubProductos.AlternatingRowsDefaultCellStyle.Font = Nothing
      Me.DGVSubProductos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
      Me.DGVSubProductos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
      Me.DGVSubProductos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
      Me.DGVSubProductos.Columns.Add(Me.ClSPArticulo)
      Me.DGVSubProductos.Columns.Add(Me.ClSPDescripcionArticulo)
      Me.DGVSubProductos.Columns.Add(Me.ClSPVarianteVariable)
      Me.DGVSubProductos.Columns.Add(Me.ClSPVariante)
      Me.DGVSubProductos.Columns.Add(Me.ClSPDescripcionVariante)
      Me.DGVSubProductos.Columns.Add(Me.ClSPUndMedida)
      Me.DGVSubProductos.Columns.Add(Me.ClSPUnidades)
      Me.DGVSubProductos.Columns.Add(Me.ClSPReciclaje)
      Me.DGVSubProductos.DataTable = Me.TSubProducto
      Me.DGVSubProductos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
      Me.DGVSubProductos.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
      Me.DGVSubProductos.DefaultCellStyle.Font = Nothing
      Me.DGVSubProductos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
      Me.DGVSubProductos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
      Me.DGVSubProductos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.DGVSubProductos.EditorValue = Nothing
      Me.DGVSubProductos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DGVSubProductos.HeaderHeight = 30
      Me.DGVSubProductos.Location = New System.Drawing.Point(3, 337)
      Me.DGVSubProductos.MarkFormAsModified = True
      Me.DGVSubProductos.Name = "DGVSubProductos"
      Me.DGVSubProductos.ReadOnly = False
      Me.DGVSubProductos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.DGVSubProductos.RowsDefaultCellStyle.Font = Nothing
      Me.DGVSubProductos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.DGVSubProductos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.DGVSubProductos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
      Me.DGVSubProductos.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
      Me.DGVSubProductos.RowsEditingCellStyle.Font = Nothing
      Me.DGVSubProductos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
      Me.DGVSubProductos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
      Me.DGVSubProductos.Size = New System.Drawing.Size(934, 168)
      Me.DGVSubProductos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
      Me.DGVSubProductos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DGVSubProductos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
      Me.DGVSubProductos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.DGVSubProductos.TabIndex = 6
      Me.MainToolTip.SetToolTip(Me.DGVSubProductos, "SubProducto Resultante de producir cada unidad de artículo fabricado")
      '
      'ClSPArticulo
      '
      Me.ClSPArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
      Me.ClSPArticulo.ColumnTitle = "Artículo"
      Me.ClSPArticulo.DataBaseField = "Articulo"
      Me.ClSPArticulo.DataTable = Me.TArticulosSubProducto
      Me.ClSPArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPArticulo.DefaultCellStyle.Font = Nothing
      Me.ClSPArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPArticulo.FillWeight = CType(100, Byte)
      Me.ClSPArticulo.Name = "ClSPArticulo"
      Me.ClSPArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVColumnFieldRelation10.FieldName = "Nombre"
      DGVColumnFieldRelation10.RelatedColumn = Me.ClSPDescripcionArticulo
      Me.ClSPArticulo.RelatedFields.Add(DGVColumnFieldRelation10)
      Me.ClSPArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
      Me.ClSPArticulo.ShowButton = True
      Me.ClSPArticulo.ShowSummaryCell = True
      DGVTextBoxCell26.DataTable = Nothing
      DGVTextBoxCell26.DataValue = ""
      DGVTextBoxCell26.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell26.ShowButton = False
      Me.ClSPArticulo.SummaryCell = DGVTextBoxCell26
      Me.ClSPArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPArticulo.SummaryCellStyle.Font = Nothing
      Me.ClSPArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPArticulo.ToolTipText = "Artículo resultante de la fabricación"
      '
      'TArticulosSubProducto
      '
      Me.TArticulosSubProducto.FixedLenght = False
      Me.TArticulosSubProducto.MaxIdLenght = CType(0, Byte)
      Me.TArticulosSubProducto.QuickMaxRegisters = CType(30, Short)
      Me.TArticulosSubProducto.TableName = "Articulos"
      '
      'ClSPVarianteVariable
      '
      Me.ClSPVarianteVariable.ButtonImage = Nothing
      Me.ClSPVarianteVariable.ColumnTitle = "Variante" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Variable"
      Me.ClSPVarianteVariable.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
      Me.ClSPVarianteVariable.DataBaseField = "CopiaVariante"
      Me.ClSPVarianteVariable.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
      Me.ClSPVarianteVariable.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPVarianteVariable.DefaultCellStyle.Font = Nothing
      Me.ClSPVarianteVariable.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPVarianteVariable.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPVarianteVariable.FillWeight = CType(100, Byte)
      Me.ClSPVarianteVariable.Name = "ClSPVarianteVariable"
      DgvCheckBoxCell11.DataValue = False
      DgvCheckBoxCell11.ShowButton = False
      Me.ClSPVarianteVariable.SummaryCell = DgvCheckBoxCell11
      Me.ClSPVarianteVariable.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
      Me.ClSPVarianteVariable.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPVarianteVariable.SummaryCellStyle.Font = Nothing
      Me.ClSPVarianteVariable.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPVarianteVariable.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPVarianteVariable.ToolTipText = "Variante Variable del Artículo resultante de la fabricación"
      Me.ClSPVarianteVariable.Width = 104
      '
      'ClSPVariante
      '
      Me.ClSPVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
      Me.ClSPVariante.ColumnTitle = "Variante"
      Me.ClSPVariante.DataBaseField = "Variante"
      Me.ClSPVariante.DataTable = Me.TVariantesSubProducto
      Me.ClSPVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPVariante.DefaultCellStyle.Font = Nothing
      Me.ClSPVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPVariante.FillWeight = CType(100, Byte)
      Me.ClSPVariante.Name = "ClSPVariante"
      Me.ClSPVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVColumnFieldRelation11.FieldName = "Nombre"
      DGVColumnFieldRelation11.RelatedColumn = Me.ClSPDescripcionVariante
      Me.ClSPVariante.RelatedFields.Add(DGVColumnFieldRelation11)
      Me.ClSPVariante.RelatedForm = Nothing
      Me.ClSPVariante.ShowButton = True
      DGVTextBoxCell28.DataTable = Nothing
      DGVTextBoxCell28.DataValue = ""
      DGVTextBoxCell28.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell28.ShowButton = False
      Me.ClSPVariante.SummaryCell = DGVTextBoxCell28
      Me.ClSPVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPVariante.SummaryCellStyle.Font = Nothing
      Me.ClSPVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPVariante.ToolTipText = "Indica que se producirá la misma variante que la indicada en el artículo fabrica" & _
          "do"
      '
      'TVariantesSubProducto
      '
      Me.TVariantesSubProducto.MaxIdLenght = CType(4, Byte)
      Me.TVariantesSubProducto.QuickMaxRegisters = CType(30, Short)
      Me.TVariantesSubProducto.TableName = "Variantes"
      '
      'ClSPUndMedida
      '
      Me.ClSPUndMedida.ButtonImage = Nothing
      Me.ClSPUndMedida.ColumnTitle = "Und. Medida"
      Me.ClSPUndMedida.ContentType = Pribeza.WinForms.DbContentType.Text
      Me.ClSPUndMedida.DataBaseField = "UndMedida"
      Me.ClSPUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPUndMedida.DefaultCellStyle.Font = Nothing
      Me.ClSPUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.ClSPUndMedida.FillWeight = CType(100, Byte)
      Me.ClSPUndMedida.Name = "ClSPUndMedida"
      DGVComboBoxCell5.DataValue = ""
      DGVComboBoxCell5.ShowButton = False
      Me.ClSPUndMedida.SummaryCell = DGVComboBoxCell5
      Me.ClSPUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPUndMedida.SummaryCellStyle.Font = Nothing
      Me.ClSPUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPUndMedida.ToolTipText = "Unidad de medida del Artículo resultante de la fabricación"
      '
      'ClSPUnidades
      '
      Me.ClSPUnidades.ButtonImage = Nothing
      Me.ClSPUnidades.ColumnTitle = "Unidades"
      Me.ClSPUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
      Me.ClSPUnidades.DataBaseField = "Unidades"
      Me.ClSPUnidades.Decimals = CType(0, Byte)
      Me.ClSPUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
      Me.ClSPUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPUnidades.DefaultCellStyle.Font = Nothing
      Me.ClSPUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPUnidades.FillWeight = CType(100, Byte)
      Me.ClSPUnidades.MaxRangeValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
      Me.ClSPUnidades.MaxValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
      Me.ClSPUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
      Me.ClSPUnidades.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
      Me.ClSPUnidades.Name = "ClSPUnidades"
      DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
      DgvNumericCell4.Decimals = CType(0, Byte)
      DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
      DgvNumericCell4.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
      DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
      DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
      DgvNumericCell4.ShowButton = False
      Me.ClSPUnidades.SummaryCell = DgvNumericCell4
      Me.ClSPUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
      Me.ClSPUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPUnidades.SummaryCellStyle.Font = Nothing
      Me.ClSPUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPUnidades.ToolTipText = "Unidades del Artículo resultante de la fabricación"
      Me.ClSPUnidades.Width = 104
      '
      'ClSPReciclaje
      '
      Me.ClSPReciclaje.ButtonImage = Nothing
      Me.ClSPReciclaje.ColumnTitle = "Reciclaje"
      Me.ClSPReciclaje.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
      Me.ClSPReciclaje.DataBaseField = "Reciclaje"
      Me.ClSPReciclaje.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
      Me.ClSPReciclaje.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPReciclaje.DefaultCellStyle.Font = Nothing
      Me.ClSPReciclaje.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPReciclaje.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPReciclaje.FillWeight = CType(100, Byte)
      Me.ClSPReciclaje.Name = "ClSPReciclaje"
      DgvCheckBoxCell12.DataValue = False
      DgvCheckBoxCell12.ShowButton = False
      Me.ClSPReciclaje.SummaryCell = DgvCheckBoxCell12
      Me.ClSPReciclaje.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
      Me.ClSPReciclaje.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClSPReciclaje.SummaryCellStyle.Font = Nothing
      Me.ClSPReciclaje.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClSPReciclaje.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClSPReciclaje.ToolTipText = "Indica si el SubProducto irá al almacén de reciclaje"
      '
      'TSubProducto
      '
      Me.TSubProducto.MaxIdLenght = CType(6, Byte)
      Me.TSubProducto.QuickMaxRegisters = CType(30, Short)
      Me.TSubProducto.TableName = "SubProductoEscandallo"
      '
      'TableLayoutPanel1
      '
      Me.TableLayoutPanel1.ColumnCount = 8
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
      Me.TableLayoutPanel1.Controls.Add(Me.TxtDescripcionVariante, 7, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.LblDescripcionVariante, 7, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.CmdSearchVariante, 6, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.TxtVariante, 5, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.LblVariante, 5, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.CmdSearchArticulo, 3, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.LblArticulo, 2, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.TxtCodigo, 0, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.LblDescripcionArticulo, 4, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.TxtArticulo, 2, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.TxtDescripcionArticulo, 4, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.LblCodigo, 0, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.LblDescripcion, 1, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.TxtDescripcion, 1, 1)
      Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
      Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
      Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
      Me.TableLayoutPanel1.RowCount = 2
      Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.TableLayoutPanel1.Size = New System.Drawing.Size(940, 45)
      Me.TableLayoutPanel1.TabIndex = 0
      '
      'TxtDescripcionVariante
      '
      Me.TxtDescripcionVariante.BackColor = System.Drawing.SystemColors.Control
      Me.TxtDescripcionVariante.DataBaseField = Nothing
      Me.TxtDescripcionVariante.DataBaseValue = ""
      Me.TxtDescripcionVariante.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtDescripcionVariante.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtDescripcionVariante.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtDescripcionVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtDescripcionVariante.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtDescripcionVariante.Location = New System.Drawing.Point(767, 21)
      Me.TxtDescripcionVariante.Name = "TxtDescripcionVariante"
      Me.TxtDescripcionVariante.ReadOnly = True
      Me.TxtDescripcionVariante.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtDescripcionVariante.RelatedForm = Nothing
      Me.TxtDescripcionVariante.RelatedTable = Nothing
      Me.TxtDescripcionVariante.Size = New System.Drawing.Size(170, 20)
      Me.TxtDescripcionVariante.TabIndex = 13
      Me.TxtDescripcionVariante.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtDescripcionVariante, "Descripción de la variante del artículo a fabricar")
      '
      'LblDescripcionVariante
      '
      Me.LblDescripcionVariante.AutoSize = True
      Me.LblDescripcionVariante.BackColor = System.Drawing.SystemColors.Control
      Me.LblDescripcionVariante.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblDescripcionVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblDescripcionVariante.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblDescripcionVariante.Location = New System.Drawing.Point(767, 0)
      Me.LblDescripcionVariante.Name = "LblDescripcionVariante"
      Me.LblDescripcionVariante.Size = New System.Drawing.Size(170, 18)
      Me.LblDescripcionVariante.TabIndex = 12
      Me.LblDescripcionVariante.Text = "Descripción"
      Me.LblDescripcionVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'CmdSearchVariante
      '
      Me.CmdSearchVariante.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CmdSearchVariante.Image = CType(resources.GetObject("CmdSearchVariante.Image"), System.Drawing.Image)
      Me.CmdSearchVariante.Location = New System.Drawing.Point(741, 20)
      Me.CmdSearchVariante.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
      Me.CmdSearchVariante.MaximumSize = New System.Drawing.Size(0, 20)
      Me.CmdSearchVariante.Name = "CmdSearchVariante"
      Me.CmdSearchVariante.Size = New System.Drawing.Size(20, 20)
      Me.CmdSearchVariante.TabIndex = 11
      Me.CmdSearchVariante.Text = "Búsqueda de Variante"
      Me.CmdSearchVariante.TextBox = Nothing
      Me.MainToolTip.SetToolTip(Me.CmdSearchVariante, "Búsqueda de variante del artículos a fabricar")
      '
      'TxtVariante
      '
      Me.TxtVariante.BackColor = System.Drawing.SystemColors.Control
      Me.TxtVariante.DataBaseField = "Variante"
      Me.TxtVariante.DataBaseValue = ""
      Me.TxtVariante.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtVariante.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtVariante.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtVariante.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtVariante.Location = New System.Drawing.Point(663, 21)
      Me.TxtVariante.MaxLength = 4
      Me.TxtVariante.Name = "TxtVariante"
      Me.TxtVariante.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtVariante.RelatedForm = Nothing
      Me.TxtVariante.RelatedTable = Nothing
      Me.TxtVariante.Size = New System.Drawing.Size(74, 20)
      Me.TxtVariante.TabIndex = 10
      Me.MainToolTip.SetToolTip(Me.TxtVariante, "Variante del artículo a fabricar")
      '
      'LblVariante
      '
      Me.LblVariante.AutoSize = True
      Me.LblVariante.BackColor = System.Drawing.SystemColors.Control
      Me.LblVariante.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblVariante.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblVariante.Location = New System.Drawing.Point(663, 0)
      Me.LblVariante.Name = "LblVariante"
      Me.LblVariante.Size = New System.Drawing.Size(74, 18)
      Me.LblVariante.TabIndex = 9
      Me.LblVariante.Text = "Variante"
      Me.LblVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'CmdSearchArticulo
      '
      Me.CmdSearchArticulo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CmdSearchArticulo.Image = CType(resources.GetObject("CmdSearchArticulo.Image"), System.Drawing.Image)
      Me.CmdSearchArticulo.Location = New System.Drawing.Point(434, 20)
      Me.CmdSearchArticulo.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
      Me.CmdSearchArticulo.MaximumSize = New System.Drawing.Size(0, 20)
      Me.CmdSearchArticulo.Name = "CmdSearchArticulo"
      Me.CmdSearchArticulo.Size = New System.Drawing.Size(20, 20)
      Me.CmdSearchArticulo.TabIndex = 7
      Me.CmdSearchArticulo.Text = "Búsqueda de artículo"
      Me.CmdSearchArticulo.TextBox = Me.TxtArticulo
      Me.MainToolTip.SetToolTip(Me.CmdSearchArticulo, "Búsqueda de artículo a fabricar")
      '
      'TxtArticulo
      '
      Me.TxtArticulo.BackColor = System.Drawing.SystemColors.Control
      Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtArticulo.DataBaseField = "Articulo"
      Me.TxtArticulo.DataBaseValue = ""
      Me.TxtArticulo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtArticulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtArticulo.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtArticulo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtArticulo.IsRequired = True
      Me.TxtArticulo.Location = New System.Drawing.Point(286, 21)
      Me.TxtArticulo.MaxLength = 0
      Me.TxtArticulo.Name = "TxtArticulo"
      Me.TxtArticulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
      FieldRelation3.FieldName = "Nombre"
      FieldRelation3.RelatedControl = Me.TxtDescripcionArticulo
      Me.TxtArticulo.RelatedFields.Add(FieldRelation3)
      Me.TxtArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
      Me.TxtArticulo.RelatedTable = Me.TArticulosFabricar
      Me.TxtArticulo.Size = New System.Drawing.Size(144, 20)
      Me.TxtArticulo.TabIndex = 5
      Me.MainToolTip.SetToolTip(Me.TxtArticulo, "Artículo a fabricar en la fórmula de escandallo")
      '
      'TArticulosFabricar
      '
      Me.TArticulosFabricar.FixedLenght = False
      Me.TArticulosFabricar.MaxIdLenght = CType(0, Byte)
      Me.TArticulosFabricar.QuickMaxRegisters = CType(30, Short)
      Me.TArticulosFabricar.TableName = "Articulos"
      '
      'LblArticulo
      '
      Me.LblArticulo.AutoSize = True
      Me.LblArticulo.BackColor = System.Drawing.SystemColors.Control
      Me.LblArticulo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblArticulo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblArticulo.Location = New System.Drawing.Point(286, 0)
      Me.LblArticulo.Name = "LblArticulo"
      Me.LblArticulo.Size = New System.Drawing.Size(144, 18)
      Me.LblArticulo.TabIndex = 4
      Me.LblArticulo.Text = "Artículo a Fabricar"
      Me.LblArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
      Me.TxtCodigo.MaxLength = 6
      Me.TxtCodigo.Name = "TxtCodigo"
      Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtCodigo.ScrollBars = False
      Me.TxtCodigo.Size = New System.Drawing.Size(74, 20)
      Me.TxtCodigo.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la fórmula de escandallo")
      '
      'LblDescripcionArticulo
      '
      Me.LblDescripcionArticulo.AutoSize = True
      Me.LblDescripcionArticulo.BackColor = System.Drawing.SystemColors.Control
      Me.LblDescripcionArticulo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblDescripcionArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblDescripcionArticulo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblDescripcionArticulo.Location = New System.Drawing.Point(460, 0)
      Me.LblDescripcionArticulo.Name = "LblDescripcionArticulo"
      Me.LblDescripcionArticulo.Size = New System.Drawing.Size(197, 18)
      Me.LblDescripcionArticulo.TabIndex = 6
      Me.LblDescripcionArticulo.Text = "Descripción"
      Me.LblDescripcionArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblCodigo
      '
      Me.LblCodigo.AutoSize = True
      Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
      Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblCodigo.Location = New System.Drawing.Point(3, 0)
      Me.LblCodigo.Name = "LblCodigo"
      Me.LblCodigo.Size = New System.Drawing.Size(74, 18)
      Me.LblCodigo.TabIndex = 0
      Me.LblCodigo.Text = "Código"
      Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblDescripcion
      '
      Me.LblDescripcion.AutoSize = True
      Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
      Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblDescripcion.Location = New System.Drawing.Point(83, 0)
      Me.LblDescripcion.Name = "LblDescripcion"
      Me.LblDescripcion.Size = New System.Drawing.Size(197, 18)
      Me.LblDescripcion.TabIndex = 2
      Me.LblDescripcion.Text = "Descripción Fórmula"
      Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TxtDescripcion
      '
      Me.TxtDescripcion.BackColor = System.Drawing.SystemColors.Control
      Me.TxtDescripcion.DataBaseField = "Nombre"
      Me.TxtDescripcion.DataBaseValue = ""
      Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtDescripcion.IsRequired = True
      Me.TxtDescripcion.Location = New System.Drawing.Point(83, 21)
      Me.TxtDescripcion.MaxLength = 200
      Me.TxtDescripcion.Name = "TxtDescripcion"
      Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtDescripcion.RelatedForm = Nothing
      Me.TxtDescripcion.RelatedTable = Nothing
      Me.TxtDescripcion.Size = New System.Drawing.Size(197, 20)
      Me.TxtDescripcion.TabIndex = 3
      Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción de la fórmula de escandallo")
      '
      'TableLayoutPanel2
      '
      Me.TableLayoutPanel2.ColumnCount = 8
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
      Me.TableLayoutPanel2.Controls.Add(Me.LblUndMedida, 0, 0)
      Me.TableLayoutPanel2.Controls.Add(Me.CmbUndMedida, 0, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.TxtCatOperario, 1, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.TxtDescripcionCatOperario, 3, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.TxtTipoMaquina, 4, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.TxtDescripcionTipoMaquina, 6, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.TxtPiezasHora, 7, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.CmdSearchOperario, 2, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.CmdSearchMaquina, 5, 1)
      Me.TableLayoutPanel2.Controls.Add(Me.LblCatOperario, 1, 0)
      Me.TableLayoutPanel2.Controls.Add(Me.LblDescripcionCatOperario, 3, 0)
      Me.TableLayoutPanel2.Controls.Add(Me.LblTipoMaquina, 4, 0)
      Me.TableLayoutPanel2.Controls.Add(Me.LblDescripcionTipoMaquina, 6, 0)
      Me.TableLayoutPanel2.Controls.Add(Me.LblPiezasHora, 7, 0)
      Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 45)
      Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
      Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
      Me.TableLayoutPanel2.RowCount = 2
      Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.TableLayoutPanel2.Size = New System.Drawing.Size(940, 45)
      Me.TableLayoutPanel2.TabIndex = 1
      '
      'LblUndMedida
      '
      Me.LblUndMedida.AutoSize = True
      Me.LblUndMedida.BackColor = System.Drawing.SystemColors.Control
      Me.LblUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblUndMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblUndMedida.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblUndMedida.Location = New System.Drawing.Point(3, 0)
      Me.LblUndMedida.Name = "LblUndMedida"
      Me.LblUndMedida.Size = New System.Drawing.Size(145, 18)
      Me.LblUndMedida.TabIndex = 0
      Me.LblUndMedida.Text = "Unidad de medida"
      Me.LblUndMedida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'CmbUndMedida
      '
      Me.CmbUndMedida.BackColor = System.Drawing.Color.Empty
      Me.CmbUndMedida.ContentType = Pribeza.WinForms.DbContentType.Text
      Me.CmbUndMedida.DataBaseField = "UndMedida"
      Me.CmbUndMedida.DataBaseValue = ""
      Me.CmbUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CmbUndMedida.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
      Me.CmbUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.CmbUndMedida.FocusedBackColor = System.Drawing.Color.Azure
      Me.CmbUndMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmbUndMedida.ForeColor = System.Drawing.SystemColors.ControlText
      Me.CmbUndMedida.Location = New System.Drawing.Point(3, 21)
      Me.CmbUndMedida.MaxLength = 4
      Me.CmbUndMedida.Name = "CmbUndMedida"
      Me.CmbUndMedida.RelatedForm = Nothing
      Me.CmbUndMedida.Size = New System.Drawing.Size(145, 21)
      Me.CmbUndMedida.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.CmbUndMedida, "Unidad de medida en la que se fabrica el artículo seleccionado")
      '
      'TxtCatOperario
      '
      Me.TxtCatOperario.AutoFill = True
      Me.TxtCatOperario.BackColor = System.Drawing.SystemColors.Control
      Me.TxtCatOperario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtCatOperario.DataBaseField = "CategoriaOperario"
      Me.TxtCatOperario.DataBaseValue = ""
      Me.TxtCatOperario.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtCatOperario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtCatOperario.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtCatOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtCatOperario.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtCatOperario.Location = New System.Drawing.Point(154, 21)
      Me.TxtCatOperario.MaxLength = 4
      Me.TxtCatOperario.Name = "TxtCatOperario"
      Me.TxtCatOperario.ReadOnlyBackColor = System.Drawing.Color.Khaki
      FieldRelation4.FieldName = "Nombre"
      FieldRelation4.RelatedControl = Me.TxtDescripcionCatOperario
      Me.TxtCatOperario.RelatedFields.Add(FieldRelation4)
      Me.TxtCatOperario.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmCategoriasOperario)
      Me.TxtCatOperario.RelatedTable = Me.TCategorias
      Me.TxtCatOperario.Size = New System.Drawing.Size(79, 20)
      Me.TxtCatOperario.TabIndex = 3
      Me.MainToolTip.SetToolTip(Me.TxtCatOperario, "Categoria de los operarios que fabrican este artículo")
      '
      'TCategorias
      '
      Me.TCategorias.MaxIdLenght = CType(4, Byte)
      Me.TCategorias.QuickMaxRegisters = CType(30, Short)
      Me.TCategorias.TableName = "CategoriasOperario"
      '
      'TxtTipoMaquina
      '
      Me.TxtTipoMaquina.AutoFill = True
      Me.TxtTipoMaquina.BackColor = System.Drawing.SystemColors.Control
      Me.TxtTipoMaquina.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtTipoMaquina.DataBaseField = "TipoMaquina"
      Me.TxtTipoMaquina.DataBaseValue = ""
      Me.TxtTipoMaquina.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtTipoMaquina.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtTipoMaquina.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtTipoMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtTipoMaquina.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtTipoMaquina.Location = New System.Drawing.Point(483, 21)
      Me.TxtTipoMaquina.MaxLength = 4
      Me.TxtTipoMaquina.Name = "TxtTipoMaquina"
      Me.TxtTipoMaquina.ReadOnlyBackColor = System.Drawing.Color.Khaki
      FieldRelation5.FieldName = "Nombre"
      FieldRelation5.RelatedControl = Me.TxtDescripcionTipoMaquina
      Me.TxtTipoMaquina.RelatedFields.Add(FieldRelation5)
      Me.TxtTipoMaquina.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmTipoMaquinas)
      Me.TxtTipoMaquina.RelatedTable = Me.TTipoMaquinas
      Me.TxtTipoMaquina.Size = New System.Drawing.Size(79, 20)
      Me.TxtTipoMaquina.TabIndex = 8
      Me.MainToolTip.SetToolTip(Me.TxtTipoMaquina, "Tipo de máquina que puede fabricar este artículo")
      '
      'TTipoMaquinas
      '
      Me.TTipoMaquinas.MaxIdLenght = CType(4, Byte)
      Me.TTipoMaquinas.QuickMaxRegisters = CType(30, Short)
      Me.TTipoMaquinas.TableName = "TipoMaquinas"
      '
      'TxtPiezasHora
      '
      Me.TxtPiezasHora.BackColor = System.Drawing.SystemColors.Control
      Me.TxtPiezasHora.DataBaseField = "PzHora"
      Me.TxtPiezasHora.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
      Me.TxtPiezasHora.Decimals = CType(3, Byte)
      Me.TxtPiezasHora.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtPiezasHora.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtPiezasHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtPiezasHora.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtPiezasHora.ForeColorSpecial = System.Drawing.SystemColors.ControlText
      Me.TxtPiezasHora.Location = New System.Drawing.Point(812, 21)
      Me.TxtPiezasHora.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
      Me.TxtPiezasHora.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
      Me.TxtPiezasHora.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
      Me.TxtPiezasHora.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
      Me.TxtPiezasHora.Name = "TxtPiezasHora"
      Me.TxtPiezasHora.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtPiezasHora.Size = New System.Drawing.Size(125, 20)
      Me.TxtPiezasHora.TabIndex = 13
      Me.TxtPiezasHora.Text = "0,000"
      Me.TxtPiezasHora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.MainToolTip.SetToolTip(Me.TxtPiezasHora, "Piezas que se pueden fabricar por cada hora.")
      Me.TxtPiezasHora.Value = New Decimal(New Integer() {0, 0, 0, 196608})
      '
      'CmdSearchOperario
      '
      Me.CmdSearchOperario.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CmdSearchOperario.Image = CType(resources.GetObject("CmdSearchOperario.Image"), System.Drawing.Image)
      Me.CmdSearchOperario.Location = New System.Drawing.Point(239, 20)
      Me.CmdSearchOperario.Margin = New System.Windows.Forms.Padding(3, 2, 1, 0)
      Me.CmdSearchOperario.MaximumSize = New System.Drawing.Size(0, 20)
      Me.CmdSearchOperario.Name = "CmdSearchOperario"
      Me.CmdSearchOperario.Size = New System.Drawing.Size(20, 20)
      Me.CmdSearchOperario.TabIndex = 4
      Me.CmdSearchOperario.Text = "Búsqueda de Categoria de Operario"
      Me.CmdSearchOperario.TextBox = Me.TxtCatOperario
      '
      'CmdSearchMaquina
      '
      Me.CmdSearchMaquina.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CmdSearchMaquina.Image = CType(resources.GetObject("CmdSearchMaquina.Image"), System.Drawing.Image)
      Me.CmdSearchMaquina.Location = New System.Drawing.Point(568, 20)
      Me.CmdSearchMaquina.Margin = New System.Windows.Forms.Padding(3, 2, 1, 0)
      Me.CmdSearchMaquina.MaximumSize = New System.Drawing.Size(0, 20)
      Me.CmdSearchMaquina.Name = "CmdSearchMaquina"
      Me.CmdSearchMaquina.Size = New System.Drawing.Size(20, 20)
      Me.CmdSearchMaquina.TabIndex = 9
      Me.CmdSearchMaquina.Text = "Búsqueda de Tipo de Máquina"
      Me.CmdSearchMaquina.TextBox = Me.TxtTipoMaquina
      '
      'LblCatOperario
      '
      Me.LblCatOperario.AutoSize = True
      Me.LblCatOperario.BackColor = System.Drawing.SystemColors.Control
      Me.LblCatOperario.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblCatOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblCatOperario.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblCatOperario.Location = New System.Drawing.Point(154, 0)
      Me.LblCatOperario.Name = "LblCatOperario"
      Me.LblCatOperario.Size = New System.Drawing.Size(79, 18)
      Me.LblCatOperario.TabIndex = 2
      Me.LblCatOperario.Text = "Cat. Operario"
      Me.LblCatOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblDescripcionCatOperario
      '
      Me.LblDescripcionCatOperario.AutoSize = True
      Me.LblDescripcionCatOperario.BackColor = System.Drawing.SystemColors.Control
      Me.LblDescripcionCatOperario.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblDescripcionCatOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblDescripcionCatOperario.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblDescripcionCatOperario.Location = New System.Drawing.Point(263, 0)
      Me.LblDescripcionCatOperario.Name = "LblDescripcionCatOperario"
      Me.LblDescripcionCatOperario.Size = New System.Drawing.Size(214, 18)
      Me.LblDescripcionCatOperario.TabIndex = 5
      Me.LblDescripcionCatOperario.Text = "Descripción Categoría de Operario"
      Me.LblDescripcionCatOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblTipoMaquina
      '
      Me.LblTipoMaquina.AutoSize = True
      Me.LblTipoMaquina.BackColor = System.Drawing.SystemColors.Control
      Me.LblTipoMaquina.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblTipoMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblTipoMaquina.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblTipoMaquina.Location = New System.Drawing.Point(483, 0)
      Me.LblTipoMaquina.Name = "LblTipoMaquina"
      Me.LblTipoMaquina.Size = New System.Drawing.Size(79, 18)
      Me.LblTipoMaquina.TabIndex = 7
      Me.LblTipoMaquina.Text = "Tipo Máquina"
      Me.LblTipoMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblDescripcionTipoMaquina
      '
      Me.LblDescripcionTipoMaquina.AutoSize = True
      Me.LblDescripcionTipoMaquina.BackColor = System.Drawing.SystemColors.Control
      Me.LblDescripcionTipoMaquina.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblDescripcionTipoMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblDescripcionTipoMaquina.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblDescripcionTipoMaquina.Location = New System.Drawing.Point(592, 0)
      Me.LblDescripcionTipoMaquina.Name = "LblDescripcionTipoMaquina"
      Me.LblDescripcionTipoMaquina.Size = New System.Drawing.Size(214, 18)
      Me.LblDescripcionTipoMaquina.TabIndex = 10
      Me.LblDescripcionTipoMaquina.Text = "Descripción Tipo Máquina"
      Me.LblDescripcionTipoMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblPiezasHora
      '
      Me.LblPiezasHora.AutoSize = True
      Me.LblPiezasHora.BackColor = System.Drawing.SystemColors.Control
      Me.LblPiezasHora.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblPiezasHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblPiezasHora.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblPiezasHora.Location = New System.Drawing.Point(812, 0)
      Me.LblPiezasHora.Name = "LblPiezasHora"
      Me.LblPiezasHora.Size = New System.Drawing.Size(125, 18)
      Me.LblPiezasHora.TabIndex = 12
      Me.LblPiezasHora.Text = "Piezas/Hora"
      Me.LblPiezasHora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'PnOpciones
      '
      Me.PnOpciones.Controls.Add(Me.ChkImprimir)
      Me.PnOpciones.Controls.Add(Me.ChkVarianteVariable)
      Me.PnOpciones.Dock = System.Windows.Forms.DockStyle.Fill
      Me.PnOpciones.Location = New System.Drawing.Point(0, 90)
      Me.PnOpciones.Margin = New System.Windows.Forms.Padding(0)
      Me.PnOpciones.Name = "PnOpciones"
      Me.PnOpciones.Size = New System.Drawing.Size(940, 30)
      Me.PnOpciones.TabIndex = 2
      Me.MainToolTip.SetToolTip(Me.PnOpciones, "Materias Primas (Escandallo) a consumir por cada unidad de artículo fabricado")
      '
      'ChkImprimir
      '
      Me.ChkImprimir.AutoSize = True
      Me.ChkImprimir.DataBaseField = "Imprimir"
      Me.ChkImprimir.DataBaseValue = False
      Me.ChkImprimir.Location = New System.Drawing.Point(5, 6)
      Me.ChkImprimir.Name = "ChkImprimir"
      Me.ChkImprimir.Size = New System.Drawing.Size(252, 17)
      Me.ChkImprimir.TabIndex = 0
      Me.ChkImprimir.TabStop = False
      Me.ChkImprimir.Text = "Imprimir escandallo en los documentos de venta"
      Me.MainToolTip.SetToolTip(Me.ChkImprimir, "Indica si se imprimen los escandallos en los documentos de venta")
      '
      'ChkVarianteVariable
      '
      Me.ChkVarianteVariable.AutoSize = True
      Me.ChkVarianteVariable.DataBaseField = "VarianteVariable"
      Me.ChkVarianteVariable.DataBaseValue = False
      Me.ChkVarianteVariable.Location = New System.Drawing.Point(263, 6)
      Me.ChkVarianteVariable.Name = "ChkVarianteVariable"
      Me.ChkVarianteVariable.Size = New System.Drawing.Size(291, 17)
      Me.ChkVarianteVariable.TabIndex = 1
      Me.ChkVarianteVariable.TabStop = False
      Me.ChkVarianteVariable.Text = "La fórmula es válida para todas las variantes del artículo"
      Me.MainToolTip.SetToolTip(Me.ChkVarianteVariable, "Indica que independientemente de la variante que se fabrique, siempre se utilizar" & _
              "á esta fórmula.")
      '
      'DgvTitleMateriasPrimas
      '
      Me.DgvTitleMateriasPrimas.AutoSize = True
      Me.DgvTitleMateriasPrimas.BackColor = System.Drawing.Color.LightGreen
      Me.DgvTitleMateriasPrimas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.DgvTitleMateriasPrimas.Dock = System.Windows.Forms.DockStyle.Fill
      Me.DgvTitleMateriasPrimas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
      Me.DgvTitleMateriasPrimas.ForeColor = System.Drawing.Color.Navy
      Me.DgvTitleMateriasPrimas.Location = New System.Drawing.Point(3, 120)
      Me.DgvTitleMateriasPrimas.Name = "DgvTitleMateriasPrimas"
      Me.DgvTitleMateriasPrimas.Size = New System.Drawing.Size(934, 20)
      Me.DgvTitleMateriasPrimas.TabIndex = 3
      Me.DgvTitleMateriasPrimas.Text = "Materias Primas (Escandallo)"
      Me.DgvTitleMateriasPrimas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      Me.MainToolTip.SetToolTip(Me.DgvTitleMateriasPrimas, "Materias Primas (Escandallo) a consumir por cada unidad de artículo fabricado")
      '
      'DgvTitleSubProductos
      '
      Me.DgvTitleSubProductos.AutoSize = True
      Me.DgvTitleSubProductos.BackColor = System.Drawing.Color.LightGreen
      Me.DgvTitleSubProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.DgvTitleSubProductos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.DgvTitleSubProductos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
      Me.DgvTitleSubProductos.ForeColor = System.Drawing.Color.Navy
      Me.DgvTitleSubProductos.Location = New System.Drawing.Point(3, 314)
      Me.DgvTitleSubProductos.Name = "DgvTitleSubProductos"
      Me.DgvTitleSubProductos.Size = New System.Drawing.Size(934, 20)
      Me.DgvTitleSubProductos.TabIndex = 5
      Me.DgvTitleSubProductos.Text = "SubProducto resultante de la producción"
      Me.DgvTitleSubProductos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      Me.MainToolTip.SetToolTip(Me.DgvTitleSubProductos, "SubProducto Resultante de producir cada unidad de artículo fabricado")
      '
      'DGVMateriasPrimas
      '
      Me.DGVMateriasPrimas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
      Me.DGVMateriasPrimas.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
      Me.DGVMateriasPrimas.AlternatingRowsDefaultCellStyle.Font = Nothing
      Me.DGVMateriasPrimas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
      Me.DGVMateriasPrimas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
      Me.DGVMateriasPrimas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPArticulo)
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPDescripcionArticulo)
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPVarianteVariable)
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPVariante)
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPDescripcionVariante)
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPUndMedida)
      Me.DGVMateriasPrimas.Columns.Add(Me.ClMPUnidades)
      Me.DGVMateriasPrimas.DataTable = Me.TEscandallo
      Me.DGVMateriasPrimas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
      Me.DGVMateriasPrimas.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
      Me.DGVMateriasPrimas.DefaultCellStyle.Font = Nothing
      Me.DGVMateriasPrimas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
      Me.DGVMateriasPrimas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
      Me.DGVMateriasPrimas.Dock = System.Windows.Forms.DockStyle.Fill
      Me.DGVMateriasPrimas.EditorValue = Nothing
      Me.DGVMateriasPrimas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DGVMateriasPrimas.HeaderHeight = 30
      Me.DGVMateriasPrimas.Location = New System.Drawing.Point(3, 143)
      Me.DGVMateriasPrimas.MarkFormAsModified = True
      Me.DGVMateriasPrimas.Name = "DGVMateriasPrimas"
      Me.DGVMateriasPrimas.ReadOnly = False
      Me.DGVMateriasPrimas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.DGVMateriasPrimas.RowsDefaultCellStyle.Font = Nothing
      Me.DGVMateriasPrimas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.DGVMateriasPrimas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.DGVMateriasPrimas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
      Me.DGVMateriasPrimas.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
      Me.DGVMateriasPrimas.RowsEditingCellStyle.Font = Nothing
      Me.DGVMateriasPrimas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
      Me.DGVMateriasPrimas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
      Me.DGVMateriasPrimas.Size = New System.Drawing.Size(934, 168)
      Me.DGVMateriasPrimas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
      Me.DGVMateriasPrimas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DGVMateriasPrimas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
      Me.DGVMateriasPrimas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.DGVMateriasPrimas.TabIndex = 4
      Me.MainToolTip.SetToolTip(Me.DGVMateriasPrimas, "Materias Primas (Escandallo) a consumir por cada unidad de artículo fabricado")
      '
      'ClMPArticulo
      '
      Me.ClMPArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
      Me.ClMPArticulo.ColumnTitle = "Artículo"
      Me.ClMPArticulo.DataBaseField = "Articulo"
      Me.ClMPArticulo.DataTable = Me.TArticulosMatPrima
      Me.ClMPArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPArticulo.DefaultCellStyle.Font = Nothing
      Me.ClMPArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPArticulo.FillWeight = CType(100, Byte)
      Me.ClMPArticulo.IsRequired = True
      Me.ClMPArticulo.Name = "ClMPArticulo"
      Me.ClMPArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVColumnFieldRelation12.FieldName = "Nombre"
      DGVColumnFieldRelation12.RelatedColumn = Me.ClMPDescripcionArticulo
      Me.ClMPArticulo.RelatedFields.Add(DGVColumnFieldRelation12)
      Me.ClMPArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
      Me.ClMPArticulo.ShowButton = True
      Me.ClMPArticulo.ShowSummaryCell = True
      DGVTextBoxCell29.DataTable = Nothing
      DGVTextBoxCell29.DataValue = ""
      DGVTextBoxCell29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell29.ShowButton = False
      Me.ClMPArticulo.SummaryCell = DGVTextBoxCell29
      Me.ClMPArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPArticulo.SummaryCellStyle.Font = Nothing
      Me.ClMPArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPArticulo.ToolTipText = "Artículo materia prima"
      '
      'TArticulosMatPrima
      '
      Me.TArticulosMatPrima.FixedLenght = False
      Me.TArticulosMatPrima.MaxIdLenght = CType(0, Byte)
      Me.TArticulosMatPrima.QuickMaxRegisters = CType(30, Short)
      Me.TArticulosMatPrima.TableName = "Articulos"
      '
      'ClMPVarianteVariable
      '
      Me.ClMPVarianteVariable.ButtonImage = Nothing
      Me.ClMPVarianteVariable.ColumnTitle = "Variante" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Variable"
      Me.ClMPVarianteVariable.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
      Me.ClMPVarianteVariable.DataBaseField = "CopiaVariante"
      Me.ClMPVarianteVariable.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
      Me.ClMPVarianteVariable.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPVarianteVariable.DefaultCellStyle.Font = Nothing
      Me.ClMPVarianteVariable.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPVarianteVariable.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPVarianteVariable.FillWeight = CType(100, Byte)
      Me.ClMPVarianteVariable.Name = "ClMPVarianteVariable"
      DgvCheckBoxCell13.DataValue = False
      DgvCheckBoxCell13.ShowButton = False
      Me.ClMPVarianteVariable.SummaryCell = DgvCheckBoxCell13
      Me.ClMPVarianteVariable.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
      Me.ClMPVarianteVariable.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPVarianteVariable.SummaryCellStyle.Font = Nothing
      Me.ClMPVarianteVariable.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPVarianteVariable.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPVarianteVariable.ToolTipText = "Indica que se consumirá la misma variante que la indicada en el artículo fabricad" & _
          "o"
      Me.ClMPVarianteVariable.Width = 104
      '
      'ClMPVariante
      '
      Me.ClMPVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
      Me.ClMPVariante.ColumnTitle = "Variante"
      Me.ClMPVariante.DataBaseField = "Variante"
      Me.ClMPVariante.DataTable = Me.TVariantesMatPrima
      Me.ClMPVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPVariante.DefaultCellStyle.Font = Nothing
      Me.ClMPVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPVariante.FillWeight = CType(100, Byte)
      Me.ClMPVariante.Name = "ClMPVariante"
      Me.ClMPVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVColumnFieldRelation13.FieldName = "Nombre"
      DGVColumnFieldRelation13.RelatedColumn = Me.ClMPDescripcionVariante
      Me.ClMPVariante.RelatedFields.Add(DGVColumnFieldRelation13)
      Me.ClMPVariante.RelatedForm = Nothing
      Me.ClMPVariante.ShowButton = True
      DGVTextBoxCell30.DataTable = Nothing
      DGVTextBoxCell30.DataValue = ""
      DGVTextBoxCell30.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell30.ShowButton = False
      Me.ClMPVariante.SummaryCell = DGVTextBoxCell30
      Me.ClMPVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPVariante.SummaryCellStyle.Font = Nothing
      Me.ClMPVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPVariante.ToolTipText = "Código de Variante del artículo de materia prima"
      '
      'TVariantesMatPrima
      '
      Me.TVariantesMatPrima.MaxIdLenght = CType(4, Byte)
      Me.TVariantesMatPrima.QuickMaxRegisters = CType(30, Short)
      Me.TVariantesMatPrima.TableName = "Variantes"
      '
      'ClMPUndMedida
      '
      Me.ClMPUndMedida.ButtonImage = Nothing
      Me.ClMPUndMedida.ColumnTitle = "Und. Medida"
      Me.ClMPUndMedida.ContentType = Pribeza.WinForms.DbContentType.Text
      Me.ClMPUndMedida.DataBaseField = "UndMedida"
      Me.ClMPUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPUndMedida.DefaultCellStyle.Font = Nothing
      Me.ClMPUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.ClMPUndMedida.FillWeight = CType(100, Byte)
      Me.ClMPUndMedida.Name = "ClMPUndMedida"
      DGVComboBoxCell6.DataValue = ""
      DGVComboBoxCell6.ShowButton = False
      Me.ClMPUndMedida.SummaryCell = DGVComboBoxCell6
      Me.ClMPUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPUndMedida.SummaryCellStyle.Font = Nothing
      Me.ClMPUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPUndMedida.ToolTipText = "Unidad de Medida del artículo de materia prima"
      '
      'ClMPUnidades
      '
      Me.ClMPUnidades.ButtonImage = Nothing
      Me.ClMPUnidades.ColumnTitle = "Unidades"
      Me.ClMPUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
      Me.ClMPUnidades.DataBaseField = "Unidades"
      Me.ClMPUnidades.Decimals = CType(0, Byte)
      Me.ClMPUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
      Me.ClMPUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPUnidades.DefaultCellStyle.Font = Nothing
      Me.ClMPUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPUnidades.FillWeight = CType(100, Byte)
      Me.ClMPUnidades.MaxRangeValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
      Me.ClMPUnidades.MaxValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
      Me.ClMPUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
      Me.ClMPUnidades.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
      Me.ClMPUnidades.Name = "ClMPUnidades"
      DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
      DgvNumericCell5.Decimals = CType(0, Byte)
      DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
      DgvNumericCell5.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
      DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
      DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
      DgvNumericCell5.ShowButton = False
      Me.ClMPUnidades.SummaryCell = DgvNumericCell5
      Me.ClMPUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
      Me.ClMPUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClMPUnidades.SummaryCellStyle.Font = Nothing
      Me.ClMPUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClMPUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClMPUnidades.ToolTipText = "ClMPUnidades consumidas como materia prima por cada Unidad de artículo fabricado"
      Me.ClMPUnidades.Width = 104
      '
      'TEscandallo
      '
      Me.TEscandallo.MaxIdLenght = CType(6, Byte)
      Me.TEscandallo.QuickMaxRegisters = CType(30, Short)
      Me.TEscandallo.TableName = "MateriasEscandallo"
      '
      'TbObservaciones
      '
      Me.TbObservaciones.Controls.Add(Me.RichTextBox1)
      Me.TbObservaciones.Location = New System.Drawing.Point(4, 22)
      Me.TbObservaciones.Name = "TbObservaciones"
      Me.TbObservaciones.Padding = New System.Windows.Forms.Padding(3)
      Me.TbObservaciones.Size = New System.Drawing.Size(946, 514)
      Me.TbObservaciones.TabIndex = 2
      Me.TbObservaciones.Text = "Anotaciones"
      Me.TbObservaciones.UseVisualStyleBackColor = True
      '
      'RichTextBox1
      '
      Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Window
      Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.RichTextBox1.ContextMenu = Nothing
      Me.RichTextBox1.ContextMenuStrip = Nothing
      Me.RichTextBox1.CustomColors = New Integer(-1) {}
      Me.RichTextBox1.DataBaseField = "Observaciones"
      Me.RichTextBox1.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
          "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
      Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
      Me.RichTextBox1.Name = "RichTextBox1"
      Me.RichTextBox1.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
          "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
      Me.RichTextBox1.ShowAddObjectButton = False
      Me.RichTextBox1.Size = New System.Drawing.Size(940, 508)
      Me.RichTextBox1.TabIndex = 1
      Me.RichTextBox1.TabStop = False
      Me.MainToolTip.SetToolTip(Me.RichTextBox1, "Observaciones sobre la fórmula de escandallo")
      '
      'TbpDocumentacion
      '
      Me.TbpDocumentacion.BackColor = System.Drawing.SystemColors.Control
      Me.TbpDocumentacion.Controls.Add(Me.DocumentControl)
      Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
      Me.TbpDocumentacion.Name = "TbpDocumentacion"
      Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
      Me.TbpDocumentacion.Size = New System.Drawing.Size(946, 514)
      Me.TbpDocumentacion.TabIndex = 1
      Me.TbpDocumentacion.Text = "Documentación"
      '
      'DocumentControl
      '
      Me.DocumentControl.DataBaseField = "FormulaEscandallo"
      Me.DocumentControl.DataBaseKey = Nothing
      Me.DocumentControl.Dock = System.Windows.Forms.DockStyle.Fill
      Me.DocumentControl.Location = New System.Drawing.Point(3, 3)
      Me.DocumentControl.Name = "DocumentControl"
      Me.DocumentControl.Size = New System.Drawing.Size(940, 508)
      Me.DocumentControl.TabIndex = 0
      '
      'TFormulas
      '
      Me.TFormulas.EnsureUpdate = True
      Me.TFormulas.MaxIdLenght = CType(6, Byte)
      Me.TFormulas.QuickMaxRegisters = CType(30, Short)
      Me.TFormulas.TableName = "FormulasEscandallo"
      '
      'TVariantesFabricar
      '
      Me.TVariantesFabricar.MaxIdLenght = CType(4, Byte)
      Me.TVariantesFabricar.QuickMaxRegisters = CType(30, Short)
      Me.TVariantesFabricar.TableName = "Variantes"
      '
      'SecondaryStrip
      '
      Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsClonaFormula})
      Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
      Me.SecondaryStrip.Name = "SecondaryStrip"
      Me.SecondaryStrip.Size = New System.Drawing.Size(954, 25)
      Me.SecondaryStrip.TabIndex = 1
      Me.SecondaryStrip.Visible = False
      '
      'ToolStripSeparator1
      '
      Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
      Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
      '
      'TsClonaFormula
      '
      Me.TsClonaFormula.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
      Me.TsClonaFormula.Image = Global.FENLEREN.Windows.My.Resources.Resources.copy
      Me.TsClonaFormula.ImageTransparentColor = System.Drawing.Color.Magenta
      Me.TsClonaFormula.Name = "TsClonaFormula"
      Me.TsClonaFormula.Size = New System.Drawing.Size(23, 22)
      Me.TsClonaFormula.Text = "Clonar"
      Me.TsClonaFormula.ToolTipText = "Clonar Fórmula de Escandallo"
      '
      'FrmFormulasEscandallo
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(954, 571)
      Me.Controls.Add(Me.SecondaryStrip)
      Me.Controls.Add(Me.TbGeneral)
      Me.DB = Me.TFormulas
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.IDTextBox = Me.TxtCodigo
      Me.Name = "FrmFormulasEscandallo"
      Me.Text = "Fórmulas de escandallo"
      Me.Controls.SetChildIndex(Me.TbGeneral, 0)
      Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TbGeneral.ResumeLayout(False)
      Me.TbpGeneral.ResumeLayout(False)
      Me.MainLayout.ResumeLayout(False)
      Me.MainLayout.PerformLayout()
      CType(Me.DGVSubProductos, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TableLayoutPanel1.ResumeLayout(False)
      Me.TableLayoutPanel1.PerformLayout()
      Me.TableLayoutPanel2.ResumeLayout(False)
      Me.TableLayoutPanel2.PerformLayout()
      Me.PnOpciones.ResumeLayout(False)
      Me.PnOpciones.PerformLayout()
      CType(Me.DGVMateriasPrimas, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TbObservaciones.ResumeLayout(False)
      Me.TbpDocumentacion.ResumeLayout(False)
      CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SecondaryStrip.ResumeLayout(False)
      Me.SecondaryStrip.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

  End Sub

End Class
End Namespace
