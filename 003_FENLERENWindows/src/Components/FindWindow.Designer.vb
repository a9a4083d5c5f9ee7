Namespace Components
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindWindow
	Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindWindow))
        Me.GrFiltros = New Pribeza.WinForms.DGV()
        Me.ClCampo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFiltro = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClSeleccion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClIdDetalleFiltro = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClPosicionInicial = New Pribeza.WinForms.DGVNumericColumn()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmbPerfiles = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.CmdClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSPerfiles = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MnuNuevaConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditaConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDeleteConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdAddFiltro = New System.Windows.Forms.ToolStripButton()
        Me.CmdEditFiltro = New System.Windows.Forms.ToolStripButton()
        Me.CmdDeleteFiltro = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdSalir = New System.Windows.Forms.ToolStripButton()
        Me.CmdBuscar = New System.Windows.Forms.ToolStripButton()
        Me.TFiltros = New FENLEREN.Data.Maestros.Otros.Filtros()
        Me.TDetalleFiltros = New FENLEREN.Data.Maestros.Otros.DetalleFiltros()
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrFiltros
        '
        Me.GrFiltros.AllowUserToAddRows = False
        Me.GrFiltros.AllowUserToCloneRow = False
        Me.GrFiltros.AllowUserToDeleteRows = False
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrFiltros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GrFiltros.Columns.Add(Me.ClCampo)
        Me.GrFiltros.Columns.Add(Me.ClFiltro)
        Me.GrFiltros.Columns.Add(Me.ClSeleccion)
        Me.GrFiltros.Columns.Add(Me.ClIdDetalleFiltro)
        Me.GrFiltros.Columns.Add(Me.ClPosicionInicial)
        Me.GrFiltros.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrFiltros.DataTable = Nothing
        Me.GrFiltros.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.GrFiltros.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrFiltros.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrFiltros.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.EditorValue = Nothing
        Me.GrFiltros.Location = New System.Drawing.Point(12, 61)
        Me.GrFiltros.MarkFormAsModified = True
        Me.GrFiltros.MinimumSize = New System.Drawing.Size(41, 68)
        Me.GrFiltros.Name = "GrFiltros"
        Me.GrFiltros.ReadOnly = False
        Me.GrFiltros.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsDefaultCellStyle.Font = Nothing
        Me.GrFiltros.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsEditingCellStyle.BackColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsEditingCellStyle.Font = Nothing
        Me.GrFiltros.RowsEditingCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.Size = New System.Drawing.Size(676, 391)
        Me.GrFiltros.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrFiltros.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrFiltros.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.GrFiltros.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.TabIndex = 0
        '
        'ClCampo
        '
        Me.ClCampo.ButtonImage = Nothing
        Me.ClCampo.ColumnTitle = "Campo"
        Me.ClCampo.DataBaseField = ""
        Me.ClCampo.DataTable = Nothing
        Me.ClCampo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCampo.DefaultCellStyle.Font = Nothing
        Me.ClCampo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCampo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCampo.FillWeight = CType(100, Byte)
        Me.ClCampo.MaxLenght = 32767
        Me.ClCampo.Name = "ClCampo"
        Me.ClCampo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCampo.ReadOnly = True
        Me.ClCampo.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClCampo.SummaryCell = DGVTextBoxCell2
        Me.ClCampo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.Font = Nothing
        Me.ClCampo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCampo.ToolTipText = Nothing
        Me.ClCampo.Width = 150
        '
        'ClFiltro
        '
        Me.ClFiltro.ButtonImage = My.Resources.Resources.Magnify
        Me.ClFiltro.ColumnTitle = "Op"
        Me.ClFiltro.DataBaseField = ""
        Me.ClFiltro.DataTable = Nothing
        Me.ClFiltro.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFiltro.DefaultCellStyle.Font = Nothing
        Me.ClFiltro.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFiltro.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFiltro.FillWeight = CType(100, Byte)
        Me.ClFiltro.MaxLenght = 32767
        Me.ClFiltro.Name = "ClFiltro"
        Me.ClFiltro.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFiltro.ReadOnly = True
        Me.ClFiltro.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClFiltro.SummaryCell = DGVTextBoxCell3
        Me.ClFiltro.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFiltro.SummaryCellStyle.Font = Nothing
        Me.ClFiltro.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFiltro.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFiltro.ToolTipText = Nothing
        '
        'ClSeleccion
        '
        Me.ClSeleccion.AllowUserToSort = False
        Me.ClSeleccion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillingWidth
        Me.ClSeleccion.ButtonImage = My.Resources.Resources.Magnify
        Me.ClSeleccion.ColumnTitle = "Filtros"
        Me.ClSeleccion.DataBaseField = ""
        Me.ClSeleccion.DataTable = Nothing
        Me.ClSeleccion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.DefaultCellStyle.Font = Nothing
        Me.ClSeleccion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSeleccion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.FillWeight = CType(100, Byte)
        Me.ClSeleccion.MaxLenght = 32767
        Me.ClSeleccion.Name = "ClSeleccion"
        Me.ClSeleccion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClSeleccion.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClSeleccion.SummaryCell = DGVTextBoxCell4
        Me.ClSeleccion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.Font = Nothing
        Me.ClSeleccion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.ToolTipText = Nothing
        Me.ClSeleccion.Width = 424
        '
        'ClIdDetalleFiltro
        '
        Me.ClIdDetalleFiltro.ButtonImage = Nothing
        Me.ClIdDetalleFiltro.ColumnTitle = "IdDetalleFiltro"
        Me.ClIdDetalleFiltro.DataBaseField = Nothing
        Me.ClIdDetalleFiltro.DataTable = Nothing
        Me.ClIdDetalleFiltro.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIdDetalleFiltro.DefaultCellStyle.Font = Nothing
        Me.ClIdDetalleFiltro.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIdDetalleFiltro.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIdDetalleFiltro.FillWeight = CType(100, Byte)
        Me.ClIdDetalleFiltro.MaxLenght = 10
        Me.ClIdDetalleFiltro.Name = "ClIdDetalleFiltro"
        Me.ClIdDetalleFiltro.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIdDetalleFiltro.RelatedForm = Nothing
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClIdDetalleFiltro.SummaryCell = DGVTextBoxCell5
        Me.ClIdDetalleFiltro.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIdDetalleFiltro.SummaryCellStyle.Font = Nothing
        Me.ClIdDetalleFiltro.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIdDetalleFiltro.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIdDetalleFiltro.ToolTipText = "IdDetalleFiltro"
        Me.ClIdDetalleFiltro.Visible = False
        '
        'ClPosicionInicial
        '
        Me.ClPosicionInicial.ButtonImage = Nothing
        Me.ClPosicionInicial.ColumnTitle = "Posición Inicial"
        Me.ClPosicionInicial.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPosicionInicial.DataBaseField = Nothing
        Me.ClPosicionInicial.Decimals = CType(0, Byte)
        Me.ClPosicionInicial.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.EndTop
        Me.ClPosicionInicial.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.DefaultCellStyle.Font = Nothing
        Me.ClPosicionInicial.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.FillWeight = CType(100, Byte)
        Me.ClPosicionInicial.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPosicionInicial.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPosicionInicial.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPosicionInicial.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPosicionInicial.Name = "ClPosicionInicial"
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClPosicionInicial.SummaryCell = DgvNumericCell1
        Me.ClPosicionInicial.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.EndTop
        Me.ClPosicionInicial.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.SummaryCellStyle.Font = Nothing
        Me.ClPosicionInicial.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.ToolTipText = Nothing
        Me.ClPosicionInicial.Visible = False
        '
        'MainToolTip
        '
        '
        'CmbPerfiles
        '
        Me.CmbPerfiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfiles.BackColor = System.Drawing.Color.Empty
        Me.CmbPerfiles.ContentType = Pribeza.WinForms.DbContentType.StringField
        Me.CmbPerfiles.DataBaseField = Nothing
        Me.CmbPerfiles.DataBaseValue = Nothing
        Me.CmbPerfiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPerfiles.EnableClear = True
        Me.CmbPerfiles.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPerfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPerfiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPerfiles.Location = New System.Drawing.Point(117, 34)
        Me.CmbPerfiles.Name = "CmbPerfiles"
        Me.CmbPerfiles.RelatedForm = Nothing
        Me.CmbPerfiles.Size = New System.Drawing.Size(571, 21)
        Me.CmbPerfiles.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.CmbPerfiles, "Perfil Personalizado de Búsqueda actualmente activo. (SUPRIMIR para volver a los " &
        "filtros por Defecto)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Perfil Personalizado"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdClear, Me.ToolStripSeparator1, Me.TSPerfiles, Me.ToolStripSeparator2, Me.CmdAddFiltro, Me.CmdEditFiltro, Me.CmdDeleteFiltro, Me.ToolStripSeparator3, Me.CmdSalir, Me.CmdBuscar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(6, 0, 8, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(700, 31)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'CmdClear
        '
        Me.CmdClear.Image = My.Resources.Resources.NewDocument
        Me.CmdClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.Size = New System.Drawing.Size(75, 28)
        Me.CmdClear.Text = "Limpiar"
        Me.CmdClear.ToolTipText = "Limpiar (F4)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TSPerfiles
        '
        Me.TSPerfiles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNuevaConfig, Me.MnuEditaConfig, Me.MnuDeleteConfig})
        Me.TSPerfiles.Image = My.Resources.Resources.wizard
        Me.TSPerfiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSPerfiles.Name = "TSPerfiles"
        Me.TSPerfiles.Size = New System.Drawing.Size(82, 28)
        Me.TSPerfiles.Text = "Perfiles"
        '
        'MnuNuevaConfig
        '
        Me.MnuNuevaConfig.Image = My.Resources.Resources.Edit_Add
        Me.MnuNuevaConfig.Name = "MnuNuevaConfig"
        Me.MnuNuevaConfig.Size = New System.Drawing.Size(139, 22)
        Me.MnuNuevaConfig.Text = "Nuevo Perfil"
        Me.MnuNuevaConfig.ToolTipText = "Crear un Nuevo Perfil Personalizado"
        '
        'MnuEditaConfig
        '
        Me.MnuEditaConfig.Enabled = False
        Me.MnuEditaConfig.Image = My.Resources.Resources.Edit
        Me.MnuEditaConfig.Name = "MnuEditaConfig"
        Me.MnuEditaConfig.Size = New System.Drawing.Size(139, 22)
        Me.MnuEditaConfig.Text = "Editar Perfil"
        Me.MnuEditaConfig.ToolTipText = "Editar el Perfil personalizado seleccionado actualmente"
        '
        'MnuDeleteConfig
        '
        Me.MnuDeleteConfig.Enabled = False
        Me.MnuDeleteConfig.Image = My.Resources.Resources.delete
        Me.MnuDeleteConfig.Name = "MnuDeleteConfig"
        Me.MnuDeleteConfig.Size = New System.Drawing.Size(139, 22)
        Me.MnuDeleteConfig.Text = "Borrar Perfil"
        Me.MnuDeleteConfig.ToolTipText = "Eliminar el Perfil personalizado seleccionado actualmente"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'CmdAddFiltro
        '
        Me.CmdAddFiltro.Enabled = False
        Me.CmdAddFiltro.Image = My.Resources.Resources.Edit_Add
        Me.CmdAddFiltro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdAddFiltro.Name = "CmdAddFiltro"
        Me.CmdAddFiltro.Size = New System.Drawing.Size(100, 28)
        Me.CmdAddFiltro.Text = "Nuevo Filtro"
        Me.CmdAddFiltro.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'CmdEditFiltro
        '
        Me.CmdEditFiltro.Enabled = False
        Me.CmdEditFiltro.Image = My.Resources.Resources.Edit
        Me.CmdEditFiltro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdEditFiltro.Name = "CmdEditFiltro"
        Me.CmdEditFiltro.Size = New System.Drawing.Size(95, 28)
        Me.CmdEditFiltro.Text = "Editar Filtro"
        Me.CmdEditFiltro.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.CmdEditFiltro.ToolTipText = "Editar Filtro seleccionado"
        '
        'CmdDeleteFiltro
        '
        Me.CmdDeleteFiltro.Enabled = False
        Me.CmdDeleteFiltro.Image = My.Resources.Resources.delete
        Me.CmdDeleteFiltro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdDeleteFiltro.Name = "CmdDeleteFiltro"
        Me.CmdDeleteFiltro.Size = New System.Drawing.Size(97, 28)
        Me.CmdDeleteFiltro.Text = "Borrar Filtro"
        Me.CmdDeleteFiltro.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.CmdDeleteFiltro.ToolTipText = "Borrar Filtro Seleccionado"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'CmdSalir
        '
        Me.CmdSalir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdSalir.Image = My.Resources.Resources.Deny
        Me.CmdSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(81, 28)
        Me.CmdSalir.Text = "Cancelar"
        Me.CmdSalir.ToolTipText = "Cancelar "
        '
        'CmdBuscar
        '
        Me.CmdBuscar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdBuscar.Image = My.Resources.Resources._Default
        Me.CmdBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdBuscar.Name = "CmdBuscar"
        Me.CmdBuscar.Size = New System.Drawing.Size(79, 28)
        Me.CmdBuscar.Text = "Aceptar "
        Me.CmdBuscar.ToolTipText = "Aceptar (F5)"
        '
        'TFiltros
        '
        Me.TFiltros.MaxIdLenght = CType(10, Byte)
        Me.TFiltros.QuickMaxRegisters = CType(30, Short)
        Me.TFiltros.TableName = "Filtros"
        '
        'TDetalleFiltros
        '
        Me.TDetalleFiltros.MaxIdLenght = CType(10, Byte)
        Me.TDetalleFiltros.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleFiltros.TableName = "DetalleFiltros"
        '
        'FindWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 464)
        Me.Controls.Add(Me.GrFiltros)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmbPerfiles)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FindWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClCampo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFiltro As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents GrFiltros As Pribeza.WinForms.DGV
    Friend WithEvents ClSeleccion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents CmbPerfiles As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents MainToolTip As ToolTip
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents CmdClear As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSPerfiles As ToolStripDropDownButton
    Friend WithEvents CmdAddFiltro As ToolStripButton
    Friend WithEvents CmdSalir As ToolStripButton
    Friend WithEvents CmdBuscar As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents MnuNuevaConfig As ToolStripMenuItem
    Friend WithEvents MnuEditaConfig As ToolStripMenuItem
    Friend WithEvents MnuDeleteConfig As ToolStripMenuItem
    Friend WithEvents CmdEditFiltro As ToolStripButton
    Friend WithEvents CmdDeleteFiltro As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents TFiltros As FENLEREN.Data.Maestros.Otros.Filtros
    Friend WithEvents TDetalleFiltros As FENLEREN.Data.Maestros.Otros.DetalleFiltros
    Friend WithEvents ClIdDetalleFiltro As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClPosicionInicial As Pribeza.WinForms.DGVNumericColumn
End Class
End Namespace
