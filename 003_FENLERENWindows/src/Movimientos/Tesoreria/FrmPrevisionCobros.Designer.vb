Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrevisionCobros
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell12 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell13 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell14 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell15 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrevisionCobros))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsPreviusYear = New System.Windows.Forms.ToolStripButton()
        Me.TsYear = New System.Windows.Forms.ToolStripTextBox()
        Me.TsNextYear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsLblCli = New System.Windows.Forms.ToolStripLabel()
        Me.TsCdCliente = New System.Windows.Forms.ToolStripLabel()
        Me.TsNombreCliente = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsDescripcionFecha = New System.Windows.Forms.ToolStripLabel()
        Me.DGVCalendario = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClDia = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClAnterior = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClEnero = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClFebrero = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIMarzo = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIAbril = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIMayo = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIJunio = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIJulio = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIAgosto = New Pribeza.WinForms.DGVNumericColumn()
        Me.CISeptiembre = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIOctubre = New Pribeza.WinForms.DGVNumericColumn()
        Me.CINoviembre = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIDiciembre = New Pribeza.WinForms.DGVNumericColumn()
        Me.CIPosterior = New Pribeza.WinForms.DGVNumericColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DGVCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBuscar, Me.ToolStripSeparator1, Me.TsPreviusYear, Me.TsYear, Me.TsNextYear, Me.ToolStripSeparator3, Me.TsLblCli, Me.TsCdCliente, Me.TsNombreCliente, Me.ToolStripSeparator2, Me.TsDescripcionFecha})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1172, 31)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsBuscar
        '
        Me.TsBuscar.AccessibleDescription = "Buscar Recibos de Cobro para la ventana de previsión"
        Me.TsBuscar.Image = My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(70, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Buscar Recibos de Cobro para la previsión (F3)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsPreviusYear
        '
        Me.TsPreviusYear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreviusYear.Image = My.Resources.Resources.SortLeft
        Me.TsPreviusYear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreviusYear.Name = "TsPreviusYear"
        Me.TsPreviusYear.Size = New System.Drawing.Size(28, 28)
        Me.TsPreviusYear.Text = "ToolStripButton1"
        Me.TsPreviusYear.ToolTipText = "Selecciona el año anterior"
        '
        'TsYear
        '
        Me.TsYear.Name = "TsYear"
        Me.TsYear.ReadOnly = True
        Me.TsYear.Size = New System.Drawing.Size(100, 31)
        Me.TsYear.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TsYear.ToolTipText = "Año de la busqueda rápida de la prevision"
        '
        'TsNextYear
        '
        Me.TsNextYear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsNextYear.Image = My.Resources.Resources.SortRight
        Me.TsNextYear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsNextYear.Name = "TsNextYear"
        Me.TsNextYear.Size = New System.Drawing.Size(28, 28)
        Me.TsNextYear.Text = "ToolStripButton2"
        Me.TsNextYear.ToolTipText = "Selecciona el año siguiente"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsLblCli
        '
        Me.TsLblCli.AutoSize = False
        Me.TsLblCli.Name = "TsLblCli"
        Me.TsLblCli.Size = New System.Drawing.Size(47, 28)
        Me.TsLblCli.Text = "Cliente:"
        '
        'TsCdCliente
        '
        Me.TsCdCliente.AutoSize = False
        Me.TsCdCliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TsCdCliente.Name = "TsCdCliente"
        Me.TsCdCliente.Size = New System.Drawing.Size(67, 28)
        Me.TsCdCliente.Text = "CdCliente"
        '
        'TsNombreCliente
        '
        Me.TsNombreCliente.AutoSize = False
        Me.TsNombreCliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TsNombreCliente.Name = "TsNombreCliente"
        Me.TsNombreCliente.Size = New System.Drawing.Size(305, 28)
        Me.TsNombreCliente.Text = "Nombre Cliente"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsDescripcionFecha
        '
        Me.TsDescripcionFecha.AutoSize = False
        Me.TsDescripcionFecha.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TsDescripcionFecha.Name = "TsDescripcionFecha"
        Me.TsDescripcionFecha.Size = New System.Drawing.Size(360, 28)
        Me.TsDescripcionFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DGVCalendario
        '
        Me.DGVCalendario.AllowUserToAddRows = False
        Me.DGVCalendario.AllowUserToCloneRow = False
        Me.DGVCalendario.AllowUserToDeleteRows = False
        Me.DGVCalendario.AllowUserToResizeColumns = False
        Me.DGVCalendario.AllowUserToSort = False
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVCalendario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVCalendario.Columns.Add(Me.ClDia)
        Me.DGVCalendario.Columns.Add(Me.ClAnterior)
        Me.DGVCalendario.Columns.Add(Me.ClEnero)
        Me.DGVCalendario.Columns.Add(Me.ClFebrero)
        Me.DGVCalendario.Columns.Add(Me.CIMarzo)
        Me.DGVCalendario.Columns.Add(Me.CIAbril)
        Me.DGVCalendario.Columns.Add(Me.CIMayo)
        Me.DGVCalendario.Columns.Add(Me.CIJunio)
        Me.DGVCalendario.Columns.Add(Me.CIJulio)
        Me.DGVCalendario.Columns.Add(Me.CIAgosto)
        Me.DGVCalendario.Columns.Add(Me.CISeptiembre)
        Me.DGVCalendario.Columns.Add(Me.CIOctubre)
        Me.DGVCalendario.Columns.Add(Me.CINoviembre)
        Me.DGVCalendario.Columns.Add(Me.CIDiciembre)
        Me.DGVCalendario.Columns.Add(Me.CIPosterior)
        Me.DGVCalendario.DataTable = Nothing
        Me.DGVCalendario.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVCalendario.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DGVCalendario.DefaultCellStyle.Font = Nothing
        Me.DGVCalendario.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVCalendario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVCalendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVCalendario.EditorValue = Nothing
        Me.DGVCalendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVCalendario.Location = New System.Drawing.Point(0, 31)
        Me.DGVCalendario.MarkFormAsModified = True
        Me.DGVCalendario.Name = "DGVCalendario"
        Me.DGVCalendario.ReadOnly = True
        Me.DGVCalendario.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVCalendario.RowsDefaultCellStyle.Font = Nothing
        Me.DGVCalendario.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVCalendario.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVCalendario.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVCalendario.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DGVCalendario.RowsEditingCellStyle.Font = Nothing
        Me.DGVCalendario.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVCalendario.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVCalendario.RowsHeight = 19
        Me.DGVCalendario.Size = New System.Drawing.Size(1172, 603)
        Me.DGVCalendario.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVCalendario.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVCalendario.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVCalendario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVCalendario.TabIndex = 0
        Me.DGVCalendario.ThemeEnabled = False
        '
        'ClDia
        '
        Me.ClDia.ButtonImage = Nothing
        Me.ClDia.ColumnTitle = "Día"
        Me.ClDia.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDia.DataBaseField = Nothing
        Me.ClDia.Decimals = CType(0, Byte)
        Me.ClDia.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClDia.DefaultCellStyle.BackColor = System.Drawing.Color.CadetBlue
        Me.ClDia.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClDia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDia.FillWeight = CType(100, Byte)
        Me.ClDia.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDia.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.ClDia.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDia.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDia.Name = "ClDia"
        Me.ClDia.OutOfRangeCOlor = System.Drawing.Color.Black
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClDia.SummaryCell = DgvNumericCell1
        Me.ClDia.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClDia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDia.SummaryCellStyle.Font = Nothing
        Me.ClDia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDia.ToolTipText = Nothing
        Me.ClDia.Width = 35
        '
        'ClAnterior
        '
        Me.ClAnterior.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClAnterior.ButtonImage = Nothing
        Me.ClAnterior.ColumnTitle = "Anterior"
        Me.ClAnterior.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClAnterior.DataBaseField = Nothing
        Me.ClAnterior.Decimals = CType(2, Byte)
        Me.ClAnterior.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClAnterior.DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClAnterior.DefaultCellStyle.Font = Nothing
        Me.ClAnterior.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.ClAnterior.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAnterior.FillWeight = CType(100, Byte)
        Me.ClAnterior.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClAnterior.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClAnterior.MinimumWidth = 60
        Me.ClAnterior.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClAnterior.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClAnterior.Name = "ClAnterior"
        Me.ClAnterior.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.ClAnterior.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(2, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell2.ShowButton = False
        Me.ClAnterior.SummaryCell = DgvNumericCell2
        Me.ClAnterior.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClAnterior.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAnterior.SummaryCellStyle.Font = Nothing
        Me.ClAnterior.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAnterior.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAnterior.ToolTipText = Nothing
        Me.ClAnterior.Width = 81
        '
        'ClEnero
        '
        Me.ClEnero.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClEnero.ButtonImage = Nothing
        Me.ClEnero.ColumnTitle = "Enero"
        Me.ClEnero.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClEnero.DataBaseField = Nothing
        Me.ClEnero.Decimals = CType(2, Byte)
        Me.ClEnero.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClEnero.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEnero.DefaultCellStyle.Font = Nothing
        Me.ClEnero.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.ClEnero.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEnero.FillWeight = CType(100, Byte)
        Me.ClEnero.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEnero.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClEnero.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEnero.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClEnero.Name = "ClEnero"
        Me.ClEnero.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.ClEnero.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(2, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell3.ShowButton = False
        Me.ClEnero.SummaryCell = DgvNumericCell3
        Me.ClEnero.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClEnero.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEnero.SummaryCellStyle.Font = Nothing
        Me.ClEnero.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEnero.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEnero.ToolTipText = Nothing
        Me.ClEnero.Width = 81
        '
        'ClFebrero
        '
        Me.ClFebrero.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClFebrero.ButtonImage = Nothing
        Me.ClFebrero.ColumnTitle = "Febrero"
        Me.ClFebrero.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClFebrero.DataBaseField = Nothing
        Me.ClFebrero.Decimals = CType(2, Byte)
        Me.ClFebrero.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClFebrero.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFebrero.DefaultCellStyle.Font = Nothing
        Me.ClFebrero.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.ClFebrero.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFebrero.FillWeight = CType(100, Byte)
        Me.ClFebrero.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFebrero.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClFebrero.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFebrero.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClFebrero.Name = "ClFebrero"
        Me.ClFebrero.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.ClFebrero.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(2, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.ClFebrero.SummaryCell = DgvNumericCell4
        Me.ClFebrero.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClFebrero.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFebrero.SummaryCellStyle.Font = Nothing
        Me.ClFebrero.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFebrero.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFebrero.ToolTipText = Nothing
        Me.ClFebrero.Width = 81
        '
        'CIMarzo
        '
        Me.CIMarzo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIMarzo.ButtonImage = Nothing
        Me.CIMarzo.ColumnTitle = "Marzo"
        Me.CIMarzo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIMarzo.DataBaseField = Nothing
        Me.CIMarzo.Decimals = CType(2, Byte)
        Me.CIMarzo.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIMarzo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMarzo.DefaultCellStyle.Font = Nothing
        Me.CIMarzo.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIMarzo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMarzo.FillWeight = CType(100, Byte)
        Me.CIMarzo.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIMarzo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIMarzo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIMarzo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIMarzo.Name = "CIMarzo"
        Me.CIMarzo.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIMarzo.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(2, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell5.ShowButton = False
        Me.CIMarzo.SummaryCell = DgvNumericCell5
        Me.CIMarzo.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIMarzo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMarzo.SummaryCellStyle.Font = Nothing
        Me.CIMarzo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIMarzo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMarzo.ToolTipText = Nothing
        Me.CIMarzo.Width = 81
        '
        'CIAbril
        '
        Me.CIAbril.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIAbril.ButtonImage = Nothing
        Me.CIAbril.ColumnTitle = "Abril"
        Me.CIAbril.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIAbril.DataBaseField = Nothing
        Me.CIAbril.Decimals = CType(2, Byte)
        Me.CIAbril.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIAbril.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAbril.DefaultCellStyle.Font = Nothing
        Me.CIAbril.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIAbril.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAbril.FillWeight = CType(100, Byte)
        Me.CIAbril.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIAbril.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIAbril.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIAbril.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIAbril.Name = "CIAbril"
        Me.CIAbril.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIAbril.ShowSummaryCell = True
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(2, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell6.ShowButton = False
        Me.CIAbril.SummaryCell = DgvNumericCell6
        Me.CIAbril.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIAbril.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAbril.SummaryCellStyle.Font = Nothing
        Me.CIAbril.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIAbril.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAbril.ToolTipText = Nothing
        Me.CIAbril.Width = 81
        '
        'CIMayo
        '
        Me.CIMayo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIMayo.ButtonImage = Nothing
        Me.CIMayo.ColumnTitle = "Mayo"
        Me.CIMayo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIMayo.DataBaseField = Nothing
        Me.CIMayo.Decimals = CType(2, Byte)
        Me.CIMayo.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIMayo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMayo.DefaultCellStyle.Font = Nothing
        Me.CIMayo.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIMayo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMayo.FillWeight = CType(100, Byte)
        Me.CIMayo.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIMayo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIMayo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIMayo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIMayo.Name = "CIMayo"
        Me.CIMayo.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIMayo.ShowSummaryCell = True
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(2, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell7.ShowButton = False
        Me.CIMayo.SummaryCell = DgvNumericCell7
        Me.CIMayo.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIMayo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMayo.SummaryCellStyle.Font = Nothing
        Me.CIMayo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIMayo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMayo.ToolTipText = Nothing
        Me.CIMayo.Width = 81
        '
        'CIJunio
        '
        Me.CIJunio.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIJunio.ButtonImage = Nothing
        Me.CIJunio.ColumnTitle = "Junio"
        Me.CIJunio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIJunio.DataBaseField = Nothing
        Me.CIJunio.Decimals = CType(2, Byte)
        Me.CIJunio.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIJunio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJunio.DefaultCellStyle.Font = Nothing
        Me.CIJunio.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIJunio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJunio.FillWeight = CType(100, Byte)
        Me.CIJunio.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIJunio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIJunio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIJunio.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIJunio.Name = "CIJunio"
        Me.CIJunio.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIJunio.ShowSummaryCell = True
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(2, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell8.ShowButton = False
        Me.CIJunio.SummaryCell = DgvNumericCell8
        Me.CIJunio.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIJunio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJunio.SummaryCellStyle.Font = Nothing
        Me.CIJunio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIJunio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJunio.ToolTipText = Nothing
        Me.CIJunio.Width = 81
        '
        'CIJulio
        '
        Me.CIJulio.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIJulio.ButtonImage = Nothing
        Me.CIJulio.ColumnTitle = "Julio"
        Me.CIJulio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIJulio.DataBaseField = Nothing
        Me.CIJulio.Decimals = CType(2, Byte)
        Me.CIJulio.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIJulio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJulio.DefaultCellStyle.Font = Nothing
        Me.CIJulio.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIJulio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJulio.FillWeight = CType(100, Byte)
        Me.CIJulio.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIJulio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIJulio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIJulio.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIJulio.Name = "CIJulio"
        Me.CIJulio.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIJulio.ShowSummaryCell = True
        DgvNumericCell9.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.Decimals = CType(2, Byte)
        DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell9.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell9.ShowButton = False
        Me.CIJulio.SummaryCell = DgvNumericCell9
        Me.CIJulio.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIJulio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJulio.SummaryCellStyle.Font = Nothing
        Me.CIJulio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIJulio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJulio.ToolTipText = Nothing
        Me.CIJulio.Width = 81
        '
        'CIAgosto
        '
        Me.CIAgosto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIAgosto.ButtonImage = Nothing
        Me.CIAgosto.ColumnTitle = "Agosto"
        Me.CIAgosto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIAgosto.DataBaseField = Nothing
        Me.CIAgosto.Decimals = CType(2, Byte)
        Me.CIAgosto.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIAgosto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAgosto.DefaultCellStyle.Font = Nothing
        Me.CIAgosto.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIAgosto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAgosto.FillWeight = CType(100, Byte)
        Me.CIAgosto.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIAgosto.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIAgosto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIAgosto.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIAgosto.Name = "CIAgosto"
        Me.CIAgosto.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIAgosto.ShowSummaryCell = True
        DgvNumericCell10.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.Decimals = CType(2, Byte)
        DgvNumericCell10.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell10.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell10.ShowButton = False
        Me.CIAgosto.SummaryCell = DgvNumericCell10
        Me.CIAgosto.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIAgosto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAgosto.SummaryCellStyle.Font = Nothing
        Me.CIAgosto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIAgosto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAgosto.ToolTipText = Nothing
        Me.CIAgosto.Width = 81
        '
        'CISeptiembre
        '
        Me.CISeptiembre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CISeptiembre.ButtonImage = Nothing
        Me.CISeptiembre.ColumnTitle = "Septiembre"
        Me.CISeptiembre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CISeptiembre.DataBaseField = Nothing
        Me.CISeptiembre.Decimals = CType(2, Byte)
        Me.CISeptiembre.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CISeptiembre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.DefaultCellStyle.Font = Nothing
        Me.CISeptiembre.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CISeptiembre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.FillWeight = CType(100, Byte)
        Me.CISeptiembre.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CISeptiembre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CISeptiembre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CISeptiembre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CISeptiembre.Name = "CISeptiembre"
        Me.CISeptiembre.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CISeptiembre.ShowSummaryCell = True
        DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.Decimals = CType(2, Byte)
        DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell11.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell11.ShowButton = False
        Me.CISeptiembre.SummaryCell = DgvNumericCell11
        Me.CISeptiembre.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CISeptiembre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.SummaryCellStyle.Font = Nothing
        Me.CISeptiembre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CISeptiembre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.ToolTipText = Nothing
        Me.CISeptiembre.Width = 81
        '
        'CIOctubre
        '
        Me.CIOctubre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIOctubre.ButtonImage = Nothing
        Me.CIOctubre.ColumnTitle = "Octubre"
        Me.CIOctubre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIOctubre.DataBaseField = Nothing
        Me.CIOctubre.Decimals = CType(2, Byte)
        Me.CIOctubre.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIOctubre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIOctubre.DefaultCellStyle.Font = Nothing
        Me.CIOctubre.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIOctubre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIOctubre.FillWeight = CType(100, Byte)
        Me.CIOctubre.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIOctubre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIOctubre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIOctubre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIOctubre.Name = "CIOctubre"
        Me.CIOctubre.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIOctubre.ShowSummaryCell = True
        DgvNumericCell12.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.Decimals = CType(2, Byte)
        DgvNumericCell12.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell12.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell12.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell12.ShowButton = False
        Me.CIOctubre.SummaryCell = DgvNumericCell12
        Me.CIOctubre.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIOctubre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIOctubre.SummaryCellStyle.Font = Nothing
        Me.CIOctubre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIOctubre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIOctubre.ToolTipText = Nothing
        Me.CIOctubre.Width = 81
        '
        'CINoviembre
        '
        Me.CINoviembre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CINoviembre.ButtonImage = Nothing
        Me.CINoviembre.ColumnTitle = "Noviembre"
        Me.CINoviembre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CINoviembre.DataBaseField = Nothing
        Me.CINoviembre.Decimals = CType(2, Byte)
        Me.CINoviembre.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CINoviembre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CINoviembre.DefaultCellStyle.Font = Nothing
        Me.CINoviembre.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CINoviembre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CINoviembre.FillWeight = CType(100, Byte)
        Me.CINoviembre.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CINoviembre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CINoviembre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CINoviembre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CINoviembre.Name = "CINoviembre"
        Me.CINoviembre.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CINoviembre.ShowSummaryCell = True
        DgvNumericCell13.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.Decimals = CType(2, Byte)
        DgvNumericCell13.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell13.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell13.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell13.ShowButton = False
        Me.CINoviembre.SummaryCell = DgvNumericCell13
        Me.CINoviembre.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CINoviembre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CINoviembre.SummaryCellStyle.Font = Nothing
        Me.CINoviembre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CINoviembre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CINoviembre.ToolTipText = Nothing
        Me.CINoviembre.Width = 81
        '
        'CIDiciembre
        '
        Me.CIDiciembre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIDiciembre.ButtonImage = Nothing
        Me.CIDiciembre.ColumnTitle = "Diciembre"
        Me.CIDiciembre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIDiciembre.DataBaseField = Nothing
        Me.CIDiciembre.Decimals = CType(2, Byte)
        Me.CIDiciembre.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIDiciembre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.DefaultCellStyle.Font = Nothing
        Me.CIDiciembre.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIDiciembre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.FillWeight = CType(100, Byte)
        Me.CIDiciembre.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIDiciembre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIDiciembre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIDiciembre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIDiciembre.Name = "CIDiciembre"
        Me.CIDiciembre.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIDiciembre.ShowSummaryCell = True
        DgvNumericCell14.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.Decimals = CType(2, Byte)
        DgvNumericCell14.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell14.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell14.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell14.ShowButton = False
        Me.CIDiciembre.SummaryCell = DgvNumericCell14
        Me.CIDiciembre.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIDiciembre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.SummaryCellStyle.Font = Nothing
        Me.CIDiciembre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIDiciembre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.ToolTipText = Nothing
        Me.CIDiciembre.Width = 82
        '
        'CIPosterior
        '
        Me.CIPosterior.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.CIPosterior.ButtonImage = Nothing
        Me.CIPosterior.ColumnTitle = "Posterior"
        Me.CIPosterior.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIPosterior.DataBaseField = Nothing
        Me.CIPosterior.Decimals = CType(2, Byte)
        Me.CIPosterior.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIPosterior.DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CIPosterior.DefaultCellStyle.Font = Nothing
        Me.CIPosterior.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.CIPosterior.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIPosterior.FillWeight = CType(100, Byte)
        Me.CIPosterior.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIPosterior.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIPosterior.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIPosterior.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIPosterior.Name = "CIPosterior"
        Me.CIPosterior.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.CIPosterior.ShowSummaryCell = True
        DgvNumericCell15.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell15.Decimals = CType(2, Byte)
        DgvNumericCell15.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell15.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell15.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell15.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell15.ShowButton = False
        Me.CIPosterior.SummaryCell = DgvNumericCell15
        Me.CIPosterior.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.CIPosterior.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIPosterior.SummaryCellStyle.Font = Nothing
        Me.CIPosterior.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIPosterior.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIPosterior.ToolTipText = Nothing
        Me.CIPosterior.Width = 81
        '
        'FrmPrevisionCobros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(20, 20)
        Me.AutoScrollMinSize = New System.Drawing.Size(900, 600)
        Me.ClientSize = New System.Drawing.Size(1172, 634)
        Me.Controls.Add(Me.DGVCalendario)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FrmPrevisionCobros"
        Me.Text = "Previsión de Cobros"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DGVCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVCalendario As Windows.BaseControls.DataGridView
    Friend WithEvents ClDia As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClAnterior As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClEnero As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClFebrero As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIMarzo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIAbril As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIMayo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIJulio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIAgosto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CISeptiembre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIOctubre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CINoviembre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIDiciembre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIPosterior As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIJunio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsPreviusYear As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsYear As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TsNextYear As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsCdCliente As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TsNombreCliente As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TsLblCli As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsDescripcionFecha As System.Windows.Forms.ToolStripLabel
End Class
End Namespace
