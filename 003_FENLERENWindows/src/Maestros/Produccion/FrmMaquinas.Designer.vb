Imports FENLEREN.Windows.Maestros.Control
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Maestros
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Maestros.Articulos
Imports Pribeza.Language

Namespace Maestros.Produccion
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMaquinas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataTableRecord1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataTableRecord2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMaquinas))
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DataTableRecord3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DataTableRecord4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataTableRecord5 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DataTableRecord6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.TxtNombreTipo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCentro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TMaquinas = New FENLEREN.Data.Maestros.Produccion.Maquinas()
        Me.TCentros = New FENLEREN.Data.Maestros.Produccion.CentrosTrabajo()
        Me.TTipos = New FENLEREN.Data.Maestros.Produccion.TipoMaquinas()
        Me.TConsumibles = New FENLEREN.Data.Maestros.Produccion.ConsumiblesMaquina()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpDefinicion = New System.Windows.Forms.TabPage()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreCentro = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCentro = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTipo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCentro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdSearchTipo = New Pribeza.WinForms.SearchButton()
        Me.CmdSearchCentro = New Pribeza.WinForms.SearchButton()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LbLCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripción = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDescripción = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.Txtcoste = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblConsumibles = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvConsumibles = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClUdsHora = New Pribeza.WinForms.DGVNumericColumn()
        Me.TbpAnotaciones = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New Pribeza.WinForms.RichTextBox()
        Me.TbpDocumentacion = New System.Windows.Forms.TabPage()
        Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpDefinicion.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row01.SuspendLayout()
        CType(Me.DgvConsumibles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpAnotaciones.SuspendLayout()
        Me.TbpDocumentacion.SuspendLayout()
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNombreTipo
        '
        Me.TxtNombreTipo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreTipo.DataBaseField = Nothing
        Me.TxtNombreTipo.DataBaseValue = ""
        Me.TxtNombreTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTipo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTipo.Location = New System.Drawing.Point(103, 23)
        Me.TxtNombreTipo.Name = "TxtNombreTipo"
        Me.TxtNombreTipo.ReadOnly = True
        Me.TxtNombreTipo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreTipo.RelatedForm = Nothing
        Me.TxtNombreTipo.RelatedTable = Nothing
        Me.TxtNombreTipo.Size = New System.Drawing.Size(319, 20)
        Me.TxtNombreTipo.TabIndex = 4
        Me.TxtNombreTipo.TabStop = False
        '
        'TxtNombreCentro
        '
        Me.TxtNombreCentro.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCentro.DataBaseField = Nothing
        Me.TxtNombreCentro.DataBaseValue = ""
        Me.TxtNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCentro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCentro.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCentro.Location = New System.Drawing.Point(528, 23)
        Me.TxtNombreCentro.Name = "TxtNombreCentro"
        Me.TxtNombreCentro.ReadOnly = True
        Me.TxtNombreCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCentro.RelatedForm = Nothing
        Me.TxtNombreCentro.RelatedTable = Nothing
        Me.TxtNombreCentro.Size = New System.Drawing.Size(319, 20)
        Me.TxtNombreCentro.TabIndex = 9
        Me.TxtNombreCentro.TabStop = False
        '
        'ClNombreArticulo
        '
        Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClNombreArticulo.ButtonImage = Nothing
        Me.ClNombreArticulo.ColumnTitle = "Descripción"
        Me.ClNombreArticulo.DataBaseField = Nothing
        Me.ClNombreArticulo.DataTable = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.Font = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.FillWeight = CType(100, Byte)
        Me.ClNombreArticulo.Name = "ClNombreArticulo"
        Me.ClNombreArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreArticulo.ReadOnly = True
        Me.ClNombreArticulo.RelatedForm = Nothing
        DataTableRecord1.DataTable = Nothing
        DataTableRecord1.DataValue = ""
        DataTableRecord1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataTableRecord1.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DataTableRecord1
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo que se consume"
        Me.ClNombreArticulo.Width = 186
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
        Me.ClNombreVariante.FillWeight = CType(100, Byte)
        Me.ClNombreVariante.Name = "ClNombreVariante"
        Me.ClNombreVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreVariante.ReadOnly = True
        Me.ClNombreVariante.RelatedForm = Nothing
        DataTableRecord2.DataTable = Nothing
        DataTableRecord2.DataValue = ""
        DataTableRecord2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataTableRecord2.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DataTableRecord2
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 186
        '
        'TMaquinas
        '
        Me.TMaquinas.EnsureUpdate = True
        Me.TMaquinas.MaxIdLenght = CType(6, Byte)
        Me.TMaquinas.TableName = "Maquinas"
        '
        'TCentros
        '
        Me.TCentros.MaxIdLenght = CType(4, Byte)
        Me.TCentros.TableName = "CentrosTrabajo"
        '
        'TTipos
        '
        Me.TTipos.MaxIdLenght = CType(4, Byte)
        Me.TTipos.TableName = "TipoMaquinas"
        '
        'TConsumibles
        '
        Me.TConsumibles.MaxIdLenght = CType(6, Byte)
        Me.TConsumibles.TableName = "ConsumiblesMaquina"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpDefinicion)
        Me.MainTabControl.Controls.Add(Me.TbpAnotaciones)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(862, 431)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpDefinicion
        '
        Me.TbpDefinicion.AutoScroll = True
        Me.TbpDefinicion.AutoScrollMinSize = New System.Drawing.Size(850, 300)
        Me.TbpDefinicion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDefinicion.Controls.Add(Me.MainLayout)
        Me.TbpDefinicion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDefinicion.Name = "TbpDefinicion"
        Me.TbpDefinicion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDefinicion.Size = New System.Drawing.Size(854, 405)
        Me.TbpDefinicion.TabIndex = 0
        Me.TbpDefinicion.Text = "Definición"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblConsumibles, 0, 2)
        Me.MainLayout.Controls.Add(Me.DgvConsumibles, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(850, 399)
        Me.MainLayout.TabIndex = 0
        '
        'Row02
        '
        Me.Row02.ColumnCount = 6
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.Controls.Add(Me.LblNombreCentro, 5, 0)
        Me.Row02.Controls.Add(Me.LblCentro, 3, 0)
        Me.Row02.Controls.Add(Me.LblTipo, 0, 0)
        Me.Row02.Controls.Add(Me.LblNombreTipo, 2, 0)
        Me.Row02.Controls.Add(Me.TxtTipo, 0, 1)
        Me.Row02.Controls.Add(Me.TxtNombreTipo, 2, 1)
        Me.Row02.Controls.Add(Me.TxtCentro, 3, 1)
        Me.Row02.Controls.Add(Me.TxtNombreCentro, 5, 1)
        Me.Row02.Controls.Add(Me.CmdSearchTipo, 1, 1)
        Me.Row02.Controls.Add(Me.CmdSearchCentro, 4, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 50)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(850, 50)
        Me.Row02.TabIndex = 1
        '
        'LblNombreCentro
        '
        Me.LblNombreCentro.AutoSize = True
        Me.LblNombreCentro.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCentro.Location = New System.Drawing.Point(528, 0)
        Me.LblNombreCentro.Name = "LblNombreCentro"
        Me.LblNombreCentro.Size = New System.Drawing.Size(319, 20)
        Me.LblNombreCentro.TabIndex = 8
        Me.LblNombreCentro.Text = "Descripción Centro de trabajo"
        Me.LblNombreCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCentro
        '
        Me.LblCentro.AutoSize = True
        Me.LblCentro.BackColor = System.Drawing.SystemColors.Control
        Me.LblCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCentro.Location = New System.Drawing.Point(428, 0)
        Me.LblCentro.Name = "LblCentro"
        Me.LblCentro.Size = New System.Drawing.Size(70, 20)
        Me.LblCentro.TabIndex = 5
        Me.LblCentro.Text = "Centro"
        Me.LblCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipo.Location = New System.Drawing.Point(3, 0)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(70, 20)
        Me.LblTipo.TabIndex = 0
        Me.LblTipo.Text = "Tipo"
        Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTipo
        '
        Me.LblNombreTipo.AutoSize = True
        Me.LblNombreTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTipo.Location = New System.Drawing.Point(103, 0)
        Me.LblNombreTipo.Name = "LblNombreTipo"
        Me.LblNombreTipo.Size = New System.Drawing.Size(319, 20)
        Me.LblNombreTipo.TabIndex = 3
        Me.LblNombreTipo.Text = "Descripción Tipo de Máquina"
        Me.LblNombreTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTipo
        '
        Me.TxtTipo.AutoFill = True
        Me.TxtTipo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTipo.DataBaseField = "Tipo"
        Me.TxtTipo.DataBaseValue = ""
        Me.TxtTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTipo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTipo.IsRequired = True
        Me.TxtTipo.Location = New System.Drawing.Point(3, 23)
        Me.TxtTipo.MaxLength = 4
        Me.TxtTipo.Name = "TxtTipo"
        Me.TxtTipo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreTipo
        Me.TxtTipo.RelatedFields.Add(FieldRelation1)
        Me.TxtTipo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmTipoMaquinas)
        Me.TxtTipo.RelatedTable = Me.TTipos
        Me.TxtTipo.Size = New System.Drawing.Size(70, 20)
        Me.TxtTipo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTipo, "Tipo de Máquina")
        '
        'TxtCentro
        '
        Me.TxtCentro.AutoFill = True
        Me.TxtCentro.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCentro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCentro.DataBaseField = "Centro"
        Me.TxtCentro.DataBaseValue = ""
        Me.TxtCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCentro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCentro.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCentro.IsRequired = True
        Me.TxtCentro.Location = New System.Drawing.Point(428, 23)
        Me.TxtCentro.MaxLength = 4
        Me.TxtCentro.Name = "TxtCentro"
        Me.TxtCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreCentro
        Me.TxtCentro.RelatedFields.Add(FieldRelation2)
        Me.TxtCentro.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmCentrosTrabajo)
        Me.TxtCentro.RelatedTable = Me.TCentros
        Me.TxtCentro.Size = New System.Drawing.Size(70, 20)
        Me.TxtCentro.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtCentro, "Centro en el que se localiza la máquina")
        '
        'CmdSearchTipo
        '
        Me.CmdSearchTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTipo.Image = CType(resources.GetObject("CmdSearchTipo.Image"), System.Drawing.Image)
        Me.CmdSearchTipo.Location = New System.Drawing.Point(77, 22)
        Me.CmdSearchTipo.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdSearchTipo.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdSearchTipo.Name = "CmdSearchTipo"
        Me.CmdSearchTipo.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchTipo.TabIndex = 2
        Me.CmdSearchTipo.Text = "SearchButton1"
        Me.CmdSearchTipo.TextBox = Me.TxtTipo
        '
        'CmdSearchCentro
        '
        Me.CmdSearchCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCentro.Image = CType(resources.GetObject("CmdSearchCentro.Image"), System.Drawing.Image)
        Me.CmdSearchCentro.Location = New System.Drawing.Point(502, 22)
        Me.CmdSearchCentro.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdSearchCentro.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdSearchCentro.Name = "CmdSearchCentro"
        Me.CmdSearchCentro.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCentro.TabIndex = 7
        Me.CmdSearchCentro.Text = "SearchButton1"
        Me.CmdSearchCentro.TextBox = Me.TxtCentro
        '
        'Row01
        '
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.Controls.Add(Me.LbLCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblDescripción, 1, 0)
        Me.Row01.Controls.Add(Me.LblCoste, 2, 0)
        Me.Row01.Controls.Add(Me.TxtDescripción, 1, 1)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.Txtcoste, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(850, 50)
        Me.Row01.TabIndex = 0
        '
        'LbLCodigo
        '
        Me.LbLCodigo.AutoSize = True
        Me.LbLCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LbLCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbLCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbLCodigo.Location = New System.Drawing.Point(3, 0)
        Me.LbLCodigo.Name = "LbLCodigo"
        Me.LbLCodigo.Size = New System.Drawing.Size(94, 20)
        Me.LbLCodigo.TabIndex = 0
        Me.LbLCodigo.Text = "Código"
        Me.LbLCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripción
        '
        Me.LblDescripción.AutoSize = True
        Me.LblDescripción.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripción.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripción.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripción.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripción.Location = New System.Drawing.Point(103, 0)
        Me.LblDescripción.Name = "LblDescripción"
        Me.LblDescripción.Size = New System.Drawing.Size(624, 20)
        Me.LblDescripción.TabIndex = 2
        Me.LblDescripción.Text = "Descripción"
        Me.LblDescripción.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCoste
        '
        Me.LblCoste.AutoSize = True
        Me.LblCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCoste.Location = New System.Drawing.Point(733, 0)
        Me.LblCoste.Name = "LblCoste"
        Me.LblCoste.Size = New System.Drawing.Size(114, 20)
        Me.LblCoste.TabIndex = 4
        Me.LblCoste.Text = "Coste / Hora"
        Me.LblCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescripción
        '
        Me.TxtDescripción.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripción.DataBaseField = "Nombre"
        Me.TxtDescripción.DataBaseValue = ""
        Me.TxtDescripción.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripción.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripción.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripción.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripción.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripción.IsRequired = True
        Me.TxtDescripción.Location = New System.Drawing.Point(103, 23)
        Me.TxtDescripción.MaxLength = 200
        Me.TxtDescripción.Name = "TxtDescripción"
        Me.TxtDescripción.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripción.RelatedForm = Nothing
        Me.TxtDescripción.RelatedTable = Nothing
        Me.TxtDescripción.Size = New System.Drawing.Size(624, 20)
        Me.TxtDescripción.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDescripción, "Déscripción de la máquina")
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
        Me.TxtCodigo.MaxLength = 6
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de Maquina")
        '
        'Txtcoste
        '
        Me.Txtcoste.BackColor = System.Drawing.SystemColors.Control
        Me.Txtcoste.DataBaseField = "CosteHora"
        Me.Txtcoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.Txtcoste.Decimals = CType(2, Byte)
        Me.Txtcoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Txtcoste.FocusedBackColor = System.Drawing.Color.Azure
        Me.Txtcoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtcoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txtcoste.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.Txtcoste.Location = New System.Drawing.Point(733, 23)
        Me.Txtcoste.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.Txtcoste.Maxvalue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.Txtcoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Txtcoste.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Txtcoste.Name = "Txtcoste"
        Me.Txtcoste.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.Txtcoste.Size = New System.Drawing.Size(114, 20)
        Me.Txtcoste.TabIndex = 5
        Me.Txtcoste.Text = "0,00"
        Me.Txtcoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.Txtcoste, "Coste por hora de la máquina")
        Me.Txtcoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblConsumibles
        '
        Me.LblConsumibles.AutoSize = True
        Me.LblConsumibles.BackColor = System.Drawing.Color.LightGreen
        Me.LblConsumibles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblConsumibles.ForeColor = System.Drawing.Color.Navy
        Me.LblConsumibles.Location = New System.Drawing.Point(3, 100)
        Me.LblConsumibles.Name = "LblConsumibles"
        Me.LblConsumibles.Size = New System.Drawing.Size(844, 20)
        Me.LblConsumibles.TabIndex = 2
        Me.LblConsumibles.Text = "Artículos a consumir por hora de trabajo"
        Me.LblConsumibles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvConsumibles
        '
        Me.DgvConsumibles.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvConsumibles.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvConsumibles.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvConsumibles.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvConsumibles.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvConsumibles.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvConsumibles.Columns.Add(Me.ClArticulo)
        Me.DgvConsumibles.Columns.Add(Me.ClNombreArticulo)
        Me.DgvConsumibles.Columns.Add(Me.ClVariante)
        Me.DgvConsumibles.Columns.Add(Me.ClNombreVariante)
        Me.DgvConsumibles.Columns.Add(Me.ClUndMedida)
        Me.DgvConsumibles.Columns.Add(Me.ClUdsHora)
        Me.DgvConsumibles.DataTable = Me.TConsumibles
        Me.DgvConsumibles.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvConsumibles.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvConsumibles.DefaultCellStyle.Font = Nothing
        Me.DgvConsumibles.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvConsumibles.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvConsumibles.EditorValue = Nothing
        Me.DgvConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvConsumibles.Location = New System.Drawing.Point(3, 123)
        Me.DgvConsumibles.MarkFormAsModified = True
        Me.DgvConsumibles.Name = "DgvConsumibles"
        Me.DgvConsumibles.ReadOnly = False
        Me.DgvConsumibles.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvConsumibles.RowsDefaultCellStyle.Font = Nothing
        Me.DgvConsumibles.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvConsumibles.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvConsumibles.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvConsumibles.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.FixedSingle
        Me.DgvConsumibles.RowsEditingCellStyle.Font = Nothing
        Me.DgvConsumibles.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvConsumibles.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvConsumibles.Size = New System.Drawing.Size(844, 273)
        Me.DgvConsumibles.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvConsumibles.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvConsumibles.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvConsumibles.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvConsumibles.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.DgvConsumibles, "Artículos a consumir por hora de trabajo")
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
        Me.ClArticulo.Name = "ClArticulo"
        Me.ClArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreArticulo
        Me.ClArticulo.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DataTableRecord3.DataTable = Nothing
        DataTableRecord3.DataValue = ""
        DataTableRecord3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataTableRecord3.ShowButton = False
        Me.ClArticulo.SummaryCell = DataTableRecord3
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de artículo que se consume"
        Me.ClArticulo.Width = 120
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.TableName = "Articulos"
        '
        'ClVariante
        '
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = My.Resources.Resources.Magnify
        Me.ClVariante.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 4
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DataTableRecord4.DataTable = Nothing
        DataTableRecord4.DataValue = ""
        DataTableRecord4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataTableRecord4.ShowButton = False
        Me.ClVariante.SummaryCell = DataTableRecord4
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante de artículo que se consume"
        '
        'TVariantes
        '
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.TableName = "Variantes"
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.Table
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.Name = "ClUndMedida"
        DataTableRecord5.DataValue = ""
        DataTableRecord5.ShowButton = False
        Me.ClUndMedida.SummaryCell = DataTableRecord5
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida que se da de baja del artículo"
        Me.ClUndMedida.Width = 150
        '
        'ClUdsHora
        '
        Me.ClUdsHora.ButtonImage = Nothing
        Me.ClUdsHora.ColumnTitle = "Uds / Hora"
        Me.ClUdsHora.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUdsHora.DataBaseField = "UnidadesHora"
        Me.ClUdsHora.Decimals = CType(0, Byte)
        Me.ClUdsHora.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUdsHora.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsHora.DefaultCellStyle.Font = Nothing
        Me.ClUdsHora.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsHora.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsHora.FillWeight = CType(100, Byte)
        Me.ClUdsHora.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClUdsHora.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClUdsHora.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUdsHora.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUdsHora.Name = "ClUdsHora"
        DataTableRecord6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataTableRecord6.Decimals = CType(0, Byte)
        DataTableRecord6.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataTableRecord6.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataTableRecord6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataTableRecord6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataTableRecord6.ShowButton = False
        Me.ClUdsHora.SummaryCell = DataTableRecord6
        Me.ClUdsHora.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUdsHora.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsHora.SummaryCellStyle.Font = Nothing
        Me.ClUdsHora.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsHora.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsHora.ToolTipText = "Unidades de producto que se consumen con cada hora de uso de la máquina"
        '
        'TbpAnotaciones
        '
        Me.TbpAnotaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAnotaciones.Controls.Add(Me.RichTextBox1)
        Me.TbpAnotaciones.Location = New System.Drawing.Point(4, 22)
        Me.TbpAnotaciones.Name = "TbpAnotaciones"
        Me.TbpAnotaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAnotaciones.Size = New System.Drawing.Size(854, 405)
        Me.TbpAnotaciones.TabIndex = 2
        Me.TbpAnotaciones.Text = "Anotaciones"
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
    "ans Serif;}}" & Global.Microsoft.VisualBasic.vbCrLf & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.vbCrLf & "}" & Global.Microsoft.VisualBasic.vbCrLf
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
    "ans Serif;}}" & Global.Microsoft.VisualBasic.vbCrLf & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.vbCrLf & "}" & Global.Microsoft.VisualBasic.vbCrLf
        Me.RichTextBox1.ShowAddObjectButton = False
        Me.RichTextBox1.Size = New System.Drawing.Size(848, 399)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.TabStop = False
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(854, 405)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "Maquina"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(848, 399)
        Me.DcDocumentos.TabIndex = 0
        '
        'FrmMaquinas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 462)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TMaquinas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmMaquinas"
        Me.Text = "Definición de máquinas"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpDefinicion.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        CType(Me.DgvConsumibles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpAnotaciones.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TMaquinas As FENLEREN.Data.Maestros.Produccion.Maquinas
    Friend WithEvents TCentros As FENLEREN.Data.Maestros.Produccion.CentrosTrabajo
    Friend WithEvents TTipos As FENLEREN.Data.Maestros.Produccion.TipoMaquinas
    Friend WithEvents TConsumibles As FENLEREN.Data.Maestros.Produccion.ConsumiblesMaquina
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpDefinicion As System.Windows.Forms.TabPage
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TbpAnotaciones As System.Windows.Forms.TabPage
    Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblNombreCentro As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCentro As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreTipo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTipo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreTipo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCentro As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCentro As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchTipo As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCentro As Pribeza.WinForms.SearchButton
    Friend WithEvents LbLCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDescripción As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCoste As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDescripción As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblConsumibles As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvConsumibles As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents Txtcoste As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents RichTextBox1 As Pribeza.WinForms.RichTextBox
    Friend WithEvents DcDocumentos As FENLEREN.Windows.BaseControls.DocumentControl
    Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClUdsHora As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn

End Class
End Namespace
