Namespace Components
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchWindow
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                    components = Nothing
                End If

                For Each Row As Pribeza.WinForms.DGVRow In FilterFields
                    CType(Row.Tag, Pribeza.Data.SearchField).Dispose()
                Next
                FilterFields.Clear()

                RP.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchWindow))
        Me.MainStrip = New System.Windows.Forms.StatusStrip()
        Me.LblEstado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnMain = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbPerfiles = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.GrFiltros = New Pribeza.WinForms.DGV()
        Me.DgvTextBoxColumn1 = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.DgvTextBoxColumn2 = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.DgvTextBoxColumn3 = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClIdDetalleFiltro = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClPosicionInicial = New Pribeza.WinForms.DGVNumericColumn()
        Me.LblFiltroPersonalizado = New FENLEREN.Windows.BaseControls.Label()
        Me.Lista = New Pribeza.WinForms.ListView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TsClear = New System.Windows.Forms.ToolStripButton()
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
        Me.TsSalir = New System.Windows.Forms.ToolStripButton()
        Me.TsOk = New System.Windows.Forms.ToolStripButton()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ClSeleccion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFiltro = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCampo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TFiltros = New FENLEREN.Data.Maestros.Otros.Filtros()
        Me.TDetalleFiltros = New FENLEREN.Data.Maestros.Otros.DetalleFiltros()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainStrip.SuspendLayout()
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnMain.Panel1.SuspendLayout()
        Me.PnMain.Panel2.SuspendLayout()
        Me.PnMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainStrip
        '
        Me.MainStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblEstado})
        Me.MainStrip.Location = New System.Drawing.Point(0, 589)
        Me.MainStrip.Name = "MainStrip"
        Me.MainStrip.Size = New System.Drawing.Size(804, 22)
        Me.MainStrip.TabIndex = 1
        Me.MainStrip.Text = "StatusStrip1"
        '
        'LblEstado
        '
        Me.LblEstado.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(128, 17)
        Me.LblEstado.Text = "0 Resultados en la lista."
        '
        'PnMain
        '
        Me.PnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.PnMain.Location = New System.Drawing.Point(0, 31)
        Me.PnMain.Name = "PnMain"
        Me.PnMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'PnMain.Panel1
        '
        Me.PnMain.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.PnMain.Panel1.Padding = New System.Windows.Forms.Padding(6, 6, 6, 3)
        Me.PnMain.Panel1MinSize = 150
        '
        'PnMain.Panel2
        '
        Me.PnMain.Panel2.Controls.Add(Me.Lista)
        Me.PnMain.Panel2.Padding = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.PnMain.Size = New System.Drawing.Size(804, 558)
        Me.PnMain.SplitterDistance = 257
        Me.PnMain.TabIndex = 0
        Me.PnMain.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPerfiles, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GrFiltros, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFiltroPersonalizado, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(792, 248)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CmbPerfiles
        '
        Me.CmbPerfiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPerfiles.BackColor = System.Drawing.Color.Empty
        Me.CmbPerfiles.ContentType = Pribeza.WinForms.DbContentType.ExtendedCustomContent
        Me.CmbPerfiles.DataBaseField = Nothing
        Me.CmbPerfiles.DataBaseValue = Nothing
        Me.CmbPerfiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPerfiles.EnableClear = True
        Me.CmbPerfiles.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPerfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPerfiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPerfiles.Location = New System.Drawing.Point(110, 3)
        Me.CmbPerfiles.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CmbPerfiles.Name = "CmbPerfiles"
        Me.CmbPerfiles.RelatedForm = Nothing
        Me.CmbPerfiles.Size = New System.Drawing.Size(682, 21)
        Me.CmbPerfiles.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.CmbPerfiles, "Selección de Perfil de Búsqueda. (SUPRIMIR para volver a los filtros por defecto)")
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
        Me.GrFiltros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GrFiltros.Columns.Add(Me.DgvTextBoxColumn1)
        Me.GrFiltros.Columns.Add(Me.DgvTextBoxColumn2)
        Me.GrFiltros.Columns.Add(Me.DgvTextBoxColumn3)
        Me.GrFiltros.Columns.Add(Me.ClIdDetalleFiltro)
        Me.GrFiltros.Columns.Add(Me.ClPosicionInicial)
        Me.TableLayoutPanel1.SetColumnSpan(Me.GrFiltros, 2)
        Me.GrFiltros.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrFiltros.DataTable = Nothing
        Me.GrFiltros.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.GrFiltros.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrFiltros.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrFiltros.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrFiltros.EditorValue = Nothing
        Me.GrFiltros.Location = New System.Drawing.Point(0, 28)
        Me.GrFiltros.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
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
        Me.GrFiltros.Size = New System.Drawing.Size(792, 217)
        Me.GrFiltros.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrFiltros.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrFiltros.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.GrFiltros.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.TabIndex = 1
        '
        'DgvTextBoxColumn1
        '
        Me.DgvTextBoxColumn1.ButtonImage = Nothing
        Me.DgvTextBoxColumn1.ColumnTitle = "Campo"
        Me.DgvTextBoxColumn1.DataBaseField = ""
        Me.DgvTextBoxColumn1.DataTable = Nothing
        Me.DgvTextBoxColumn1.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn1.DefaultCellStyle.Font = Nothing
        Me.DgvTextBoxColumn1.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn1.FillWeight = CType(100, Byte)
        Me.DgvTextBoxColumn1.MaxLenght = 32767
        Me.DgvTextBoxColumn1.Name = "DgvTextBoxColumn1"
        Me.DgvTextBoxColumn1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DgvTextBoxColumn1.ReadOnly = True
        Me.DgvTextBoxColumn1.RelatedForm = Nothing
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.DgvTextBoxColumn1.SummaryCell = DgvTextBoxCell1
        Me.DgvTextBoxColumn1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn1.SummaryCellStyle.Font = Nothing
        Me.DgvTextBoxColumn1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn1.ToolTipText = Nothing
        Me.DgvTextBoxColumn1.Width = 160
        '
        'DgvTextBoxColumn2
        '
        Me.DgvTextBoxColumn2.ButtonImage = Nothing
        Me.DgvTextBoxColumn2.ColumnTitle = "Op"
        Me.DgvTextBoxColumn2.DataBaseField = ""
        Me.DgvTextBoxColumn2.DataTable = Nothing
        Me.DgvTextBoxColumn2.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn2.DefaultCellStyle.Font = Nothing
        Me.DgvTextBoxColumn2.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn2.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn2.FillWeight = CType(100, Byte)
        Me.DgvTextBoxColumn2.MaxLenght = 32767
        Me.DgvTextBoxColumn2.Name = "DgvTextBoxColumn2"
        Me.DgvTextBoxColumn2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DgvTextBoxColumn2.ReadOnly = True
        Me.DgvTextBoxColumn2.RelatedForm = Nothing
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.DgvTextBoxColumn2.SummaryCell = DgvTextBoxCell2
        Me.DgvTextBoxColumn2.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn2.SummaryCellStyle.Font = Nothing
        Me.DgvTextBoxColumn2.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn2.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn2.ToolTipText = Nothing
        '
        'DgvTextBoxColumn3
        '
        Me.DgvTextBoxColumn3.AllowUserToSort = False
        Me.DgvTextBoxColumn3.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.DgvTextBoxColumn3.ButtonImage = My.Resources.Magnify
        Me.DgvTextBoxColumn3.ColumnTitle = "Filtros"
        Me.DgvTextBoxColumn3.DataBaseField = ""
        Me.DgvTextBoxColumn3.DataTable = Nothing
        Me.DgvTextBoxColumn3.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn3.DefaultCellStyle.Font = Nothing
        Me.DgvTextBoxColumn3.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn3.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn3.FillWeight = CType(100, Byte)
        Me.DgvTextBoxColumn3.MaxLenght = 32767
        Me.DgvTextBoxColumn3.Name = "DgvTextBoxColumn3"
        Me.DgvTextBoxColumn3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DgvTextBoxColumn3.RelatedForm = Nothing
        Me.DgvTextBoxColumn3.ShowButton = True
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.DgvTextBoxColumn3.SummaryCell = DgvTextBoxCell3
        Me.DgvTextBoxColumn3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn3.SummaryCellStyle.Font = Nothing
        Me.DgvTextBoxColumn3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTextBoxColumn3.ToolTipText = Nothing
        Me.DgvTextBoxColumn3.Width = 530
        '
        'ClIdDetalleFiltro
        '
        Me.ClIdDetalleFiltro.ButtonImage = Nothing
        Me.ClIdDetalleFiltro.ColumnTitle = "DgvTextBoxColumn4"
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
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClIdDetalleFiltro.SummaryCell = DgvTextBoxCell4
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
        Me.ClPosicionInicial.ColumnTitle = "posición Inicial"
        Me.ClPosicionInicial.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPosicionInicial.DataBaseField = Nothing
        Me.ClPosicionInicial.Decimals = CType(0, Byte)
        Me.ClPosicionInicial.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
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
        Me.ClPosicionInicial.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPosicionInicial.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.SummaryCellStyle.Font = Nothing
        Me.ClPosicionInicial.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPosicionInicial.ToolTipText = Nothing
        Me.ClPosicionInicial.Visible = False
        '
        'LblFiltroPersonalizado
        '
        Me.LblFiltroPersonalizado.AutoSize = True
        Me.LblFiltroPersonalizado.BackColor = System.Drawing.SystemColors.Control
        Me.LblFiltroPersonalizado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFiltroPersonalizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFiltroPersonalizado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFiltroPersonalizado.Location = New System.Drawing.Point(3, 0)
        Me.LblFiltroPersonalizado.Name = "LblFiltroPersonalizado"
        Me.LblFiltroPersonalizado.Size = New System.Drawing.Size(104, 28)
        Me.LblFiltroPersonalizado.TabIndex = 4
        Me.LblFiltroPersonalizado.Text = "Filtro Personalizado"
        Me.LblFiltroPersonalizado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.LblFiltroPersonalizado, "Selección de Perfil de Búsqueda. (SUPRIMIR para volver a los filtros por defecto)")
        '
        'Lista
        '
        Me.Lista.AllowColumnReorder = True
        Me.Lista.AllowRemove = False
        Me.Lista.BackColor = System.Drawing.Color.White
        Me.Lista.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lista.FullRowSelect = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(6, 3)
        Me.Lista.MinimumSize = New System.Drawing.Size(41, 63)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(792, 288)
        Me.Lista.TabIndex = 0
        Me.Lista.TabStop = False
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsClear, Me.ToolStripSeparator1, Me.TSPerfiles, Me.ToolStripSeparator2, Me.CmdAddFiltro, Me.CmdEditFiltro, Me.CmdDeleteFiltro, Me.ToolStripSeparator3, Me.TsSalir, Me.TsOk, Me.TsBuscar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(6, 0, 8, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(804, 31)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsClear
        '
        Me.TsClear.Image = My.Resources.NewDocument
        Me.TsClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClear.Name = "TsClear"
        Me.TsClear.Size = New System.Drawing.Size(75, 28)
        Me.TsClear.Text = "Limpiar"
        Me.TsClear.ToolTipText = "Limpiar (F4)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TSPerfiles
        '
        Me.TSPerfiles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNuevaConfig, Me.MnuEditaConfig, Me.MnuDeleteConfig})
        Me.TSPerfiles.Image = My.Resources.wizard
        Me.TSPerfiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSPerfiles.Name = "TSPerfiles"
        Me.TSPerfiles.Size = New System.Drawing.Size(82, 28)
        Me.TSPerfiles.Text = "Perfiles"
        '
        'MnuNuevaConfig
        '
        Me.MnuNuevaConfig.Image = My.Resources.Edit_Add
        Me.MnuNuevaConfig.Name = "MnuNuevaConfig"
        Me.MnuNuevaConfig.Size = New System.Drawing.Size(139, 22)
        Me.MnuNuevaConfig.Text = "Nuevo Perfil"
        Me.MnuNuevaConfig.ToolTipText = "Crear un Nuevo Perfil Personalizado"
        '
        'MnuEditaConfig
        '
        Me.MnuEditaConfig.Enabled = False
        Me.MnuEditaConfig.Image = My.Resources.Edit
        Me.MnuEditaConfig.Name = "MnuEditaConfig"
        Me.MnuEditaConfig.Size = New System.Drawing.Size(139, 22)
        Me.MnuEditaConfig.Text = "Editar Perfil"
        Me.MnuEditaConfig.ToolTipText = "Editar el Perfil personalizado seleccionado actualmente"
        '
        'MnuDeleteConfig
        '
        Me.MnuDeleteConfig.Enabled = False
        Me.MnuDeleteConfig.Image = My.Resources.delete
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
        Me.CmdAddFiltro.Image = My.Resources.Edit_Add
        Me.CmdAddFiltro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdAddFiltro.Name = "CmdAddFiltro"
        Me.CmdAddFiltro.Size = New System.Drawing.Size(100, 28)
        Me.CmdAddFiltro.Text = "Nuevo Filtro"
        Me.CmdAddFiltro.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'CmdEditFiltro
        '
        Me.CmdEditFiltro.Enabled = False
        Me.CmdEditFiltro.Image = My.Resources.Edit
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
        Me.CmdDeleteFiltro.Image = My.Resources.delete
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
        'TsSalir
        '
        Me.TsSalir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsSalir.Image = My.Resources.Deny
        Me.TsSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSalir.Name = "TsSalir"
        Me.TsSalir.Size = New System.Drawing.Size(81, 28)
        Me.TsSalir.Text = "Cancelar"
        Me.TsSalir.ToolTipText = "Cancelar "
        '
        'TsOk
        '
        Me.TsOk.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsOk.Image = My.Resources._Default
        Me.TsOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsOk.Name = "TsOk"
        Me.TsOk.Size = New System.Drawing.Size(79, 28)
        Me.TsOk.Text = "Aceptar "
        Me.TsOk.ToolTipText = "Aceptar (F5)"
        '
        'TsBuscar
        '
        Me.TsBuscar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsBuscar.Image = My.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(70, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Buscar registros con los filtros seleccionados"
        '
        'ClSeleccion
        '
        Me.ClSeleccion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClSeleccion.ButtonImage = My.Resources.Magnify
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
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClSeleccion.SummaryCell = DgvTextBoxCell5
        Me.ClSeleccion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.Font = Nothing
        Me.ClSeleccion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.ToolTipText = Nothing
        Me.ClSeleccion.Width = 527
        '
        'ClFiltro
        '
        Me.ClFiltro.ButtonImage = Nothing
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
        DgvTextBoxCell6.DataTable = Nothing
        DgvTextBoxCell6.DataValue = ""
        DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell6.ShowButton = False
        Me.ClFiltro.SummaryCell = DgvTextBoxCell6
        Me.ClFiltro.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFiltro.SummaryCellStyle.Font = Nothing
        Me.ClFiltro.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFiltro.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFiltro.ToolTipText = Nothing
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
        DgvTextBoxCell7.DataTable = Nothing
        DgvTextBoxCell7.DataValue = ""
        DgvTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell7.ShowButton = False
        Me.ClCampo.SummaryCell = DgvTextBoxCell7
        Me.ClCampo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.Font = Nothing
        Me.ClCampo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCampo.ToolTipText = Nothing
        Me.ClCampo.Width = 160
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
        'SearchWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 611)
        Me.Controls.Add(Me.PnMain)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MainStrip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SearchWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.MainStrip.ResumeLayout(False)
        Me.MainStrip.PerformLayout()
        Me.PnMain.Panel1.ResumeLayout(False)
        Me.PnMain.Panel2.ResumeLayout(False)
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMain.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents LblEstado As System.Windows.Forms.ToolStripStatusLabel
    Protected WithEvents PnMain As System.Windows.Forms.SplitContainer
    Protected Friend WithEvents Lista As Pribeza.WinForms.ListView
    Protected Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSPerfiles As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuNuevaConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuEditaConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDeleteConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdAddFiltro As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdEditFiltro As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdDeleteFiltro As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClSeleccion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFiltro As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCampo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents GrFiltros As Pribeza.WinForms.DGV
    Friend WithEvents DgvTextBoxColumn1 As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents DgvTextBoxColumn2 As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents DgvTextBoxColumn3 As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents CmbPerfiles As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TFiltros As Data.Maestros.Otros.Filtros
    Friend WithEvents TDetalleFiltros As Data.Maestros.Otros.DetalleFiltros
    Friend WithEvents ClIdDetalleFiltro As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ClPosicionInicial As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents LblFiltroPersonalizado As BaseControls.Label
End Class
End Namespace
