Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), _
Components.BlockableForm("Contabilidad", "Asientos Contables")> _
Partial Public Class FrmAsientos
    Inherits Components.BaseWindow

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsientos))
        Dim DgvColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvCheckBoxCell1 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Dim DgvDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.ClNombreCuenta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombreCcoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpAsiento = New System.Windows.Forms.TabPage()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAsiento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaValor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaValor = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblNumDocumento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNumDocumento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDiferencia = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDiferencia = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblTipoAsiento = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoAsiento = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.DgvDetalle = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClCuenta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TCuentas = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.ClComentario = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCCoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
        Me.ClDebe = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClHaber = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPunteado = New Pribeza.WinForms.DGVCheckBoxColumn()
        Me.ClFecha = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClTipoApunte = New Pribeza.WinForms.DGVNumericColumn()
        Me.TDetAsientos = New FENLEREN.Data.Movimientos.Contabilidad.DetalleAsientos()
        Me.LblApuntes = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstApuntes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClRecentAsiento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentFechaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentCuenta = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentNombreCuenta = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentComentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentCC = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentDebe = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentHaber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentDocumento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TbpObservaciones = New System.Windows.Forms.TabPage()
        Me.TxtObservaciones = New Pribeza.WinForms.RichTextBox()
        Me.TbpDocumentos = New System.Windows.Forms.TabPage()
        Me.DocAsientos = New FENLEREN.Windows.BaseControls.DocumentControl()
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
        Me.TConceptos = New FENLEREN.Data.Maestros.Contabilidad.Conceptos()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.CmdAsientoPredefinido = New System.Windows.Forms.ToolStripButton()
        Me.TsVerRelaciones = New System.Windows.Forms.ToolStripButton()
        Me.TsbExtracto = New System.Windows.Forms.ToolStripButton()
        Me.TsTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsbRegularizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsbCierreApertura = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsbFechaBloqueo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsbRenumeracion = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpAsiento.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpObservaciones.SuspendLayout()
        Me.TbpDocumentos.SuspendLayout()
        CType(Me.DocAsientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClNombreCuenta
        '
        Me.ClNombreCuenta.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreCuenta.ButtonImage = Nothing
        Me.ClNombreCuenta.ColumnTitle = "Descripción Cuenta"
        Me.ClNombreCuenta.DataBaseField = Nothing
        Me.ClNombreCuenta.DataTable = Nothing
        Me.ClNombreCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.DefaultCellStyle.Font = Nothing
        Me.ClNombreCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.FillWeight = CType(35, Byte)
        Me.ClNombreCuenta.Name = "ClNombreCuenta"
        Me.ClNombreCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCuenta.ReadOnly = True
        Me.ClNombreCuenta.RelatedForm = Nothing
        Me.ClNombreCuenta.ShowSummaryCell = True
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClNombreCuenta.SummaryCell = DgvTextBoxCell2
        Me.ClNombreCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.SummaryCellStyle.Font = Nothing
        Me.ClNombreCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.ToolTipText = "Descirpción de la cuenta seleccionada"
        Me.ClNombreCuenta.Width = 172
        '
        'ClNombreCcoste
        '
        Me.ClNombreCcoste.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreCcoste.ButtonImage = Nothing
        Me.ClNombreCcoste.ColumnTitle = "Descripción Centro Coste"
        Me.ClNombreCcoste.DataBaseField = Nothing
        Me.ClNombreCcoste.DataTable = Nothing
        Me.ClNombreCcoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.DefaultCellStyle.Font = Nothing
        Me.ClNombreCcoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.FillWeight = CType(20, Byte)
        Me.ClNombreCcoste.Name = "ClNombreCcoste"
        Me.ClNombreCcoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCcoste.ReadOnly = True
        Me.ClNombreCcoste.RelatedForm = Nothing
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClNombreCcoste.SummaryCell = DgvTextBoxCell3
        Me.ClNombreCcoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.SummaryCellStyle.Font = Nothing
        Me.ClNombreCcoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.ToolTipText = "Descripción del centro de coste seleccionado"
        Me.ClNombreCcoste.Width = 98
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpAsiento)
        Me.MainTabControl.Controls.Add(Me.TbpObservaciones)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentos)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(942, 510)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpAsiento
        '
        Me.TbpAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAsiento.Controls.Add(Me.MainLayout)
        Me.TbpAsiento.Location = New System.Drawing.Point(4, 22)
        Me.TbpAsiento.Name = "TbpAsiento"
        Me.TbpAsiento.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAsiento.Size = New System.Drawing.Size(934, 484)
        Me.TbpAsiento.TabIndex = 0
        Me.TbpAsiento.Text = "Asiento Contable"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.DgvDetalle, 0, 1)
        Me.MainLayout.Controls.Add(Me.LblApuntes, 0, 2)
        Me.MainLayout.Controls.Add(Me.LstApuntes, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.MainLayout.Size = New System.Drawing.Size(928, 478)
        Me.MainLayout.TabIndex = 0
        '
        'Row01
        '
        Me.Row01.ColumnCount = 8
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.Controls.Add(Me.LblAsiento, 1, 0)
        Me.Row01.Controls.Add(Me.TxtAsiento, 1, 1)
        Me.Row01.Controls.Add(Me.LblEjercicio, 0, 0)
        Me.Row01.Controls.Add(Me.LblFecha, 2, 0)
        Me.Row01.Controls.Add(Me.LblFechaValor, 3, 0)
        Me.Row01.Controls.Add(Me.TxtEjercicio, 0, 1)
        Me.Row01.Controls.Add(Me.TxtFecha, 2, 1)
        Me.Row01.Controls.Add(Me.TxtFechaValor, 3, 1)
        Me.Row01.Controls.Add(Me.LblNumDocumento, 4, 0)
        Me.Row01.Controls.Add(Me.TxtNumDocumento, 4, 1)
        Me.Row01.Controls.Add(Me.LblDiferencia, 7, 0)
        Me.Row01.Controls.Add(Me.TxtDiferencia, 7, 1)
        Me.Row01.Controls.Add(Me.LblTipoAsiento, 5, 0)
        Me.Row01.Controls.Add(Me.CmbTipoAsiento, 5, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(928, 50)
        Me.Row01.TabIndex = 0
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsiento.Location = New System.Drawing.Point(73, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(94, 20)
        Me.LblAsiento.TabIndex = 2
        Me.LblAsiento.Text = "Nº Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento
        '
        Me.TxtAsiento.AcceptsReturn = CType(False, Object)
        Me.TxtAsiento.AcceptsTab = CType(False, Object)
        Me.TxtAsiento.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtAsiento.AutoCompleteMode = CType(False, Object)
        Me.TxtAsiento.AutoCompleteSource = CType(False, Object)
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAsiento.CharacterCasing = CType(CharacterCasing.Upper, Object)
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Lines = CType(False, Object)
        Me.TxtAsiento.Location = New System.Drawing.Point(73, 23)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAsiento.ScrollBars = CType(False, Object)
        Me.TxtAsiento.Size = New System.Drawing.Size(94, 20)
        Me.TxtAsiento.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Indica el número de asiento que está visualizando.")
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(3, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(64, 20)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(173, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 20)
        Me.LblFecha.TabIndex = 4
        Me.LblFecha.Text = "Fecha Asiento"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaValor
        '
        Me.LblFechaValor.AutoSize = True
        Me.LblFechaValor.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaValor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaValor.Location = New System.Drawing.Point(293, 0)
        Me.LblFechaValor.Name = "LblFechaValor"
        Me.LblFechaValor.Size = New System.Drawing.Size(114, 20)
        Me.LblFechaValor.TabIndex = 6
        Me.LblFechaValor.Text = "Fecha Valor"
        Me.LblFechaValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(3, 23)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(64, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "1.900"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, resources.GetString("TxtEjercicio.ToolTip"))
        Me.TxtEjercicio.Value = CType(1900, Decimal?)
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = New Date?()
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(173, 23)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha contable del asiento.")
        '
        'TxtFechaValor
        '
        Me.TxtFechaValor.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValor.DataBaseField = "FechaValor"
        Me.TxtFechaValor.DateValue = New Date?()
        Me.TxtFechaValor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaValor.DropDownHeight = 1
        Me.TxtFechaValor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValor.IntegralHeight = False
        Me.TxtFechaValor.IsRequired = True
        Me.TxtFechaValor.Location = New System.Drawing.Point(293, 23)
        Me.TxtFechaValor.Name = "TxtFechaValor"
        Me.TxtFechaValor.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaValor.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtFechaValor, "Fecha Valor del asiento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta fecha es la que se em" & _
                "plea para calcular el mes de anotación de los saldos.")
        '
        'LblNumDocumento
        '
        Me.LblNumDocumento.AutoSize = True
        Me.LblNumDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumDocumento.Location = New System.Drawing.Point(413, 0)
        Me.LblNumDocumento.Name = "LblNumDocumento"
        Me.LblNumDocumento.Size = New System.Drawing.Size(114, 20)
        Me.LblNumDocumento.TabIndex = 8
        Me.LblNumDocumento.Text = "Número Documento"
        Me.LblNumDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumDocumento
        '
        Me.TxtNumDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumDocumento.DataBaseField = "NumDocumento"
        Me.TxtNumDocumento.DataBaseValue = ""
        Me.TxtNumDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNumDocumento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNumDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumDocumento.Location = New System.Drawing.Point(413, 23)
        Me.TxtNumDocumento.MaxLength = 10
        Me.TxtNumDocumento.Name = "TxtNumDocumento"
        Me.TxtNumDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNumDocumento.RelatedForm = Nothing
        Me.TxtNumDocumento.RelatedTable = Nothing
        Me.TxtNumDocumento.Size = New System.Drawing.Size(114, 20)
        Me.TxtNumDocumento.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtNumDocumento, "Número interno que puede ser usado para enumerar los asientos de forma secuencial." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa de forma típica para notar en el documento en pap" & _
                "el al que se refiere el asiento.")
        '
        'LblDiferencia
        '
        Me.LblDiferencia.AutoSize = True
        Me.LblDiferencia.BackColor = System.Drawing.SystemColors.Control
        Me.LblDiferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDiferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDiferencia.Location = New System.Drawing.Point(811, 0)
        Me.LblDiferencia.Name = "LblDiferencia"
        Me.LblDiferencia.Size = New System.Drawing.Size(114, 20)
        Me.LblDiferencia.TabIndex = 10
        Me.LblDiferencia.Text = "Diferencia"
        Me.LblDiferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDiferencia.ThemeEnabled = False
        '
        'TxtDiferencia
        '
        Me.TxtDiferencia.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDiferencia.DataBaseField = "Saldo"
        Me.TxtDiferencia.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDiferencia.Decimals = CType(2, Byte)
        Me.TxtDiferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDiferencia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDiferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiferencia.ForeColorSpecial = System.Drawing.Color.Maroon
        Me.TxtDiferencia.Location = New System.Drawing.Point(811, 23)
        Me.TxtDiferencia.MaxRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiferencia.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtDiferencia.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiferencia.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtDiferencia.Name = "TxtDiferencia"
        Me.TxtDiferencia.ReadOnly = True
        Me.TxtDiferencia.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtDiferencia.Size = New System.Drawing.Size(114, 20)
        Me.TxtDiferencia.TabIndex = 11
        Me.TxtDiferencia.TabStop = False
        Me.TxtDiferencia.Text = "0,00"
        Me.TxtDiferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDiferencia.ThemeEnabled = False
        Me.TxtDiferencia.Value = CType(0.00D, Decimal?)
        '
        'LblTipoAsiento
        '
        Me.LblTipoAsiento.AutoSize = True
        Me.LblTipoAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoAsiento.Location = New System.Drawing.Point(533, 0)
        Me.LblTipoAsiento.Name = "LblTipoAsiento"
        Me.LblTipoAsiento.Size = New System.Drawing.Size(134, 20)
        Me.LblTipoAsiento.TabIndex = 12
        Me.LblTipoAsiento.Text = "Tipo de Asiento"
        Me.LblTipoAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoAsiento
        '
        Me.CmbTipoAsiento.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoAsiento.ContentType = Pribeza.WinForms.DbContentType.DbInt
        Me.CmbTipoAsiento.DataBaseField = "Tipo"
        Me.CmbTipoAsiento.DataBaseValue = -1
        Me.CmbTipoAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoAsiento.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoAsiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoAsiento.Enabled = False
        Me.CmbTipoAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoAsiento.Items.AddRange(New Object() {"General", "Apertura ejercicio", "Regularización", "Cierre ejercicio", "Factura emitida", "Factura recibida", "Cobro a cliente", "Pago a proveedor", "Remesa de recibos", "Compensación de recibos", "Devolución de Recibos de Cobro"})
        Me.CmbTipoAsiento.Location = New System.Drawing.Point(533, 23)
        Me.CmbTipoAsiento.Name = "CmbTipoAsiento"
        Me.CmbTipoAsiento.RelatedForm = Nothing
        Me.CmbTipoAsiento.Size = New System.Drawing.Size(134, 21)
        Me.CmbTipoAsiento.TabIndex = 13
        Me.CmbTipoAsiento.ThemeEnabled = False
        '
        'DgvDetalle
        '
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Classic
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalle.Columns.Add(Me.ClCuenta)
        Me.DgvDetalle.Columns.Add(Me.ClNombreCuenta)
        Me.DgvDetalle.Columns.Add(Me.ClComentario)
        Me.DgvDetalle.Columns.Add(Me.ClCCoste)
        Me.DgvDetalle.Columns.Add(Me.ClNombreCcoste)
        Me.DgvDetalle.Columns.Add(Me.ClDebe)
        Me.DgvDetalle.Columns.Add(Me.ClHaber)
        Me.DgvDetalle.Columns.Add(Me.ClPunteado)
        Me.DgvDetalle.Columns.Add(Me.ClFecha)
        Me.DgvDetalle.Columns.Add(Me.ClTipoApunte)
        Me.DgvDetalle.DataTable = Me.TDetAsientos
        Me.DgvDetalle.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Classic
        Me.DgvDetalle.DefaultCellStyle.Font = Nothing
        Me.DgvDetalle.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetalle.EditorValue = Nothing
        Me.DgvDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.Location = New System.Drawing.Point(3, 59)
        Me.DgvDetalle.MarkFormAsModified = True
        Me.DgvDetalle.Name = "DgvDetalle"
        Me.DgvDetalle.ReadOnly = False
        Me.DgvDetalle.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvDetalle.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalle.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Size = New System.Drawing.Size(922, 154)
        Me.DgvDetalle.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalle.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalle.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.TabIndex = 1
        '
        'ClCuenta
        '
        Me.ClCuenta.AutoFill = True
        Me.ClCuenta.ButtonImage = My.Resources.Resources.Magnify
        Me.ClCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCuenta.ColumnTitle = "Cuenta Contable"
        Me.ClCuenta.DataBaseField = "Cuenta"
        Me.ClCuenta.DataTable = Me.TCuentas
        Me.ClCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.Font = Nothing
        Me.ClCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.FillWeight = CType(100, Byte)
        Me.ClCuenta.IsRequired = True
        Me.ClCuenta.MaxLenght = 12
        Me.ClCuenta.Name = "ClCuenta"
        Me.ClCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation1.FieldName = "Nombre"
        DgvColumnFieldRelation1.RelatedColumn = Me.ClNombreCuenta
        Me.ClCuenta.RelatedFields.Add(DgvColumnFieldRelation1)
        Me.ClCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.ClCuenta.ShowButton = True
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClCuenta.SummaryCell = DgvTextBoxCell1
        Me.ClCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.Font = Nothing
        Me.ClCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.ToolTipText = "Cuenta contable a la que se envía el saldo"
        Me.ClCuenta.Width = 120
        '
        'TCuentas
        '
        Me.TCuentas.FixedLenght = False
        Me.TCuentas.MaxIdLenght = CType(0, Byte)
        Me.TCuentas.QuickMaxRegisters = 30
        Me.TCuentas.TableName = "PGC"
        '
        'ClComentario
        '
        Me.ClComentario.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ClComentario.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ClComentario.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClComentario.ButtonImage = My.Resources.Resources.Magnify
        Me.ClComentario.ColumnTitle = "Comentario"
        Me.ClComentario.DataBaseField = "Comentario"
        Me.ClComentario.DataTable = Nothing
        Me.ClComentario.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.Font = Nothing
        Me.ClComentario.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.FillWeight = CType(45, Byte)
        Me.ClComentario.MaxLenght = 200
        Me.ClComentario.MinimumWidth = 200
        Me.ClComentario.Name = "ClComentario"
        Me.ClComentario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentario.RelatedForm = Nothing
        Me.ClComentario.ShowButton = True
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClComentario.SummaryCell = DgvTextBoxCell4
        Me.ClComentario.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.Font = Nothing
        Me.ClComentario.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.ToolTipText = "Comentario para describir el motivo del apunte contable"
        Me.ClComentario.Width = 220
        '
        'ClCCoste
        '
        Me.ClCCoste.AutoFill = True
        Me.ClCCoste.ButtonImage = My.Resources.Resources.Magnify
        Me.ClCCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCCoste.ColumnTitle = "C,Coste"
        Me.ClCCoste.DataBaseField = "Ccoste"
        Me.ClCCoste.DataTable = Me.TCCoste
        Me.ClCCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.Font = Nothing
        Me.ClCCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.FillWeight = CType(100, Byte)
        Me.ClCCoste.MaxLenght = 4
        Me.ClCCoste.Name = "ClCCoste"
        Me.ClCCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation2.FieldName = "Nombre"
        DgvColumnFieldRelation2.RelatedColumn = Me.ClNombreCcoste
        Me.ClCCoste.RelatedFields.Add(DgvColumnFieldRelation2)
        Me.ClCCoste.RelatedForm = Nothing
        Me.ClCCoste.ShowButton = True
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClCCoste.SummaryCell = DgvTextBoxCell5
        Me.ClCCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.Font = Nothing
        Me.ClCCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.ToolTipText = "Centro de coste para contabilidad analítica"
        Me.ClCCoste.Width = 80
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.QuickMaxRegisters = 30
        Me.TCCoste.TableName = "CCoste"
        '
        'ClDebe
        '
        Me.ClDebe.ButtonImage = Nothing
        Me.ClDebe.ColumnTitle = "Debe"
        Me.ClDebe.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDebe.DataBaseField = "Debe"
        Me.ClDebe.Decimals = CType(2, Byte)
        Me.ClDebe.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.Font = Nothing
        Me.ClDebe.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.FillWeight = CType(100, Byte)
        Me.ClDebe.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDebe.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDebe.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDebe.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClDebe.Name = "ClDebe"
        Me.ClDebe.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(2, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell2.ShowButton = False
        Me.ClDebe.SummaryCell = DgvNumericCell2
        Me.ClDebe.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.Font = Nothing
        Me.ClDebe.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.ToolTipText = "Importe del apunte al Debe"
        Me.ClDebe.Width = 90
        '
        'ClHaber
        '
        Me.ClHaber.ButtonImage = Nothing
        Me.ClHaber.ColumnTitle = "Haber"
        Me.ClHaber.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClHaber.DataBaseField = "Haber"
        Me.ClHaber.Decimals = CType(2, Byte)
        Me.ClHaber.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.Font = Nothing
        Me.ClHaber.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.FillWeight = CType(100, Byte)
        Me.ClHaber.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClHaber.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClHaber.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClHaber.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClHaber.Name = "ClHaber"
        Me.ClHaber.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(2, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell1.ShowButton = False
        Me.ClHaber.SummaryCell = DgvNumericCell1
        Me.ClHaber.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.Font = Nothing
        Me.ClHaber.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.ToolTipText = "Importe del apunte al Haber"
        Me.ClHaber.Width = 90
        '
        'ClPunteado
        '
        Me.ClPunteado.ButtonImage = Nothing
        Me.ClPunteado.ColumnTitle = "Punteo"
        Me.ClPunteado.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClPunteado.DataBaseField = "Punteado"
        Me.ClPunteado.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClPunteado.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPunteado.DefaultCellStyle.Font = Nothing
        Me.ClPunteado.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPunteado.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPunteado.FillWeight = CType(100, Byte)
        Me.ClPunteado.Name = "ClPunteado"
        Me.ClPunteado.ReadOnly = True
        DgvCheckBoxCell1.DataValue = False
        DgvCheckBoxCell1.ShowButton = False
        Me.ClPunteado.SummaryCell = DgvCheckBoxCell1
        Me.ClPunteado.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClPunteado.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPunteado.SummaryCellStyle.Font = Nothing
        Me.ClPunteado.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPunteado.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPunteado.ToolTipText = "Indica si el apunte ha sido verificado por el contable."
        Me.ClPunteado.Width = 50
        '
        'ClFecha
        '
        Me.ClFecha.ButtonImage = Nothing
        Me.ClFecha.ColumnTitle = "Fecha Apunte"
        Me.ClFecha.DataBaseField = "Fecha"
        Me.ClFecha.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFecha.DefaultCellStyle.Font = Nothing
        Me.ClFecha.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFecha.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFecha.FillWeight = CType(100, Byte)
        Me.ClFecha.Name = "ClFecha"
        DgvDatePickerCell1.DataValue = Nothing
        DgvDatePickerCell1.ShowButton = False
        Me.ClFecha.SummaryCell = DgvDatePickerCell1
        Me.ClFecha.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFecha.SummaryCellStyle.Font = Nothing
        Me.ClFecha.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFecha.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFecha.ToolTipText = Nothing
        Me.ClFecha.Visible = False
        '
        'ClTipoApunte
        '
        Me.ClTipoApunte.ButtonImage = Nothing
        Me.ClTipoApunte.ColumnTitle = "Tipo Apunte"
        Me.ClTipoApunte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClTipoApunte.DataBaseField = "Tipo"
        Me.ClTipoApunte.Decimals = CType(0, Byte)
        Me.ClTipoApunte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClTipoApunte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoApunte.DefaultCellStyle.Font = Nothing
        Me.ClTipoApunte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoApunte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoApunte.FillWeight = CType(100, Byte)
        Me.ClTipoApunte.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClTipoApunte.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClTipoApunte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoApunte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoApunte.Name = "ClTipoApunte"
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClTipoApunte.SummaryCell = DgvNumericCell3
        Me.ClTipoApunte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClTipoApunte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoApunte.SummaryCellStyle.Font = Nothing
        Me.ClTipoApunte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoApunte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoApunte.ToolTipText = Nothing
        Me.ClTipoApunte.Visible = False
        '
        'TDetAsientos
        '
        Me.TDetAsientos.MaxIdLenght = CType(10, Byte)
        Me.TDetAsientos.QuickMaxRegisters = 30
        Me.TDetAsientos.TableName = "DetalleAsientos"
        '
        'LblApuntes
        '
        Me.LblApuntes.AutoSize = True
        Me.LblApuntes.BackColor = System.Drawing.Color.LightGreen
        Me.LblApuntes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblApuntes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApuntes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblApuntes.ForeColor = System.Drawing.Color.Navy
        Me.LblApuntes.Location = New System.Drawing.Point(3, 216)
        Me.LblApuntes.Name = "LblApuntes"
        Me.LblApuntes.Size = New System.Drawing.Size(922, 20)
        Me.LblApuntes.TabIndex = 2
        Me.LblApuntes.Text = "Lista de los últimos apuntes realizados"
        Me.LblApuntes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstApuntes
        '
        Me.LstApuntes.AllowRemove = False
        Me.LstApuntes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRecentAsiento, Me.ClRecentFecha, Me.ClRecentFechaValor, Me.ClRecentCuenta, Me.ClRecentNombreCuenta, Me.ClRecentComentario, Me.ClRecentCC, Me.ClRecentDebe, Me.ClRecentHaber, Me.ClRecentDocumento})
        Me.LstApuntes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstApuntes.FullRowSelect = True
        Me.LstApuntes.HideSelection = False
        Me.LstApuntes.Location = New System.Drawing.Point(3, 239)
        Me.LstApuntes.Name = "LstApuntes"
        Me.LstApuntes.Size = New System.Drawing.Size(922, 236)
        Me.LstApuntes.TabIndex = 3
        Me.LstApuntes.TabStop = False
        Me.LstApuntes.UseCompatibleStateImageBehavior = False
        Me.LstApuntes.View = System.Windows.Forms.View.Details
        Me.LstApuntes.VirtualMode = True
        '
        'ClRecentAsiento
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentAsiento, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentAsiento, "String")
        Me.ClRecentAsiento.Text = "Nº Asiento"
        '
        'ClRecentFecha
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentFecha, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentFecha, "DateTime")
        Me.ClRecentFecha.Text = "Fecha"
        '
        'ClRecentFechaValor
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentFechaValor, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentFechaValor, "DateTime")
        Me.ClRecentFechaValor.Text = "Fecha Valor"
        '
        'ClRecentCuenta
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentCuenta, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentCuenta, "String")
        Me.ClRecentCuenta.Text = "Cuenta"
        '
        'ClRecentNombreCuenta
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNombreCuenta, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNombreCuenta, "String")
        Me.ClRecentNombreCuenta.Text = "Descripción"
        '
        'ClRecentComentario
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentComentario, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentComentario, "String")
        Me.ClRecentComentario.Text = "Comentario"
        '
        'ClRecentCC
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentCC, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentCC, "String")
        Me.ClRecentCC.Text = "C. Coste"
        '
        'ClRecentDebe
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentDebe, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentDebe, "Decimal")
        Me.ClRecentDebe.Text = "Debe"
        Me.ClRecentDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRecentHaber
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentHaber, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentHaber, "Decimal")
        Me.ClRecentHaber.Text = "Haber"
        Me.ClRecentHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRecentDocumento
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentDocumento, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentDocumento, "String")
        Me.ClRecentDocumento.Text = "Nº Documento"
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.TxtObservaciones)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpObservaciones.Size = New System.Drawing.Size(934, 484)
        Me.TbpObservaciones.TabIndex = 1
        Me.TbpObservaciones.Text = "Observaciones"
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObservaciones.ContextMenu = Nothing
        Me.TxtObservaciones.ContextMenuStrip = Nothing
        Me.TxtObservaciones.CustomColors = New Integer(-1) {}
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sa" & _
            "ns Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sa" & _
            "ns Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TxtObservaciones.ShowAddObjectButton = False
        Me.TxtObservaciones.Size = New System.Drawing.Size(928, 478)
        Me.TxtObservaciones.TabIndex = 0
        Me.TxtObservaciones.TabStop = False
        '
        'TbpDocumentos
        '
        Me.TbpDocumentos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDocumentos.Controls.Add(Me.DocAsientos)
        Me.TbpDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentos.Name = "TbpDocumentos"
        Me.TbpDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentos.Size = New System.Drawing.Size(934, 484)
        Me.TbpDocumentos.TabIndex = 2
        Me.TbpDocumentos.Text = "Documentación"
        '
        'DocAsientos
        '
        Me.DocAsientos.DataBaseField = "Asiento"
        Me.DocAsientos.DataBaseKey = "Ejercicio"
        Me.DocAsientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocAsientos.Location = New System.Drawing.Point(3, 3)
        Me.DocAsientos.Name = "DocAsientos"
        Me.DocAsientos.Size = New System.Drawing.Size(928, 478)
        Me.DocAsientos.TabIndex = 0
        Me.DocAsientos.TabStop = False
        '
        'TAsientos
        '
        Me.TAsientos.EnsureUpdate = True
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = 30
        Me.TAsientos.TableName = "Asientos"
        '
        'TConceptos
        '
        Me.TConceptos.MaxIdLenght = CType(4, Byte)
        Me.TConceptos.QuickMaxRegisters = 30
        Me.TConceptos.TableName = "Conceptos"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdAsientoPredefinido, Me.TsVerRelaciones, Me.TsbExtracto, Me.TsTools})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(942, 31)
        Me.SecondaryStrip.TabIndex = 9
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'CmdAsientoPredefinido
        '
        Me.CmdAsientoPredefinido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdAsientoPredefinido.Image = My.Resources.Resources.Tareas2
        Me.CmdAsientoPredefinido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdAsientoPredefinido.Name = "CmdAsientoPredefinido"
        Me.CmdAsientoPredefinido.Size = New System.Drawing.Size(28, 28)
        Me.CmdAsientoPredefinido.Text = "Asiento predefinido"
        Me.CmdAsientoPredefinido.ToolTipText = "Añadir Asiento Predefinido"
        '
        'TsVerRelaciones
        '
        Me.TsVerRelaciones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsVerRelaciones.Image = My.Resources.Resources.FullView
        Me.TsVerRelaciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerRelaciones.Name = "TsVerRelaciones"
        Me.TsVerRelaciones.Size = New System.Drawing.Size(28, 28)
        Me.TsVerRelaciones.Text = "Ver Relaciones"
        Me.TsVerRelaciones.ToolTipText = "Muestra en un diálogo los archivos relacionados, permitiendo navegar al que se de" & _
            "see."
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extracto de la cuenta en la fila seleccionada"
        '
        'TsTools
        '
        Me.TsTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRegularizar, Me.TsbCierreApertura, Me.ToolStripMenuItem1, Me.TsbFechaBloqueo, Me.ToolStripSeparator1, Me.TsbRenumeracion})
        Me.TsTools.Image = CType(resources.GetObject("TsTools.Image"), System.Drawing.Image)
        Me.TsTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsTools.Name = "TsTools"
        Me.TsTools.Size = New System.Drawing.Size(37, 28)
        Me.TsTools.Text = "Herramientas"
        '
        'tsbRegularizar
        '
        Me.tsbRegularizar.Name = "tsbRegularizar"
        Me.tsbRegularizar.Size = New System.Drawing.Size(281, 22)
        Me.tsbRegularizar.Text = "Crear regularización del ejercicio"
        '
        'TsbCierreApertura
        '
        Me.TsbCierreApertura.Name = "TsbCierreApertura"
        Me.TsbCierreApertura.Size = New System.Drawing.Size(281, 22)
        Me.TsbCierreApertura.Text = "Crear asientos cierre/apertura"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(278, 6)
        '
        'TsbFechaBloqueo
        '
        Me.TsbFechaBloqueo.Name = "TsbFechaBloqueo"
        Me.TsbFechaBloqueo.Size = New System.Drawing.Size(281, 22)
        Me.TsbFechaBloqueo.Text = "Modificar la fecha de bloqueo contable"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(278, 6)
        '
        'TsbRenumeracion
        '
        Me.TsbRenumeracion.Name = "TsbRenumeracion"
        Me.TsbRenumeracion.Size = New System.Drawing.Size(281, 22)
        Me.TsbRenumeracion.Text = "Renumeración de Asientos"
        Me.TsbRenumeracion.ToolTipText = "Renumeración de los asientos por Fecha."
        '
        'FrmAsientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 541)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TAsientos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtAsiento
        Me.Name = "FrmAsientos"
        Me.Text = "Asientos Contables"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpAsiento.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.TbpDocumentos.ResumeLayout(False)
        CType(Me.DocAsientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Protected Friend WithEvents TbpAsiento As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
    Protected Friend WithEvents TbpDocumentos As System.Windows.Forms.TabPage
    Protected Friend WithEvents TxtObservaciones As Pribeza.WinForms.RichTextBox
    Protected Friend WithEvents DocAsientos As FENLEREN.Windows.BaseControls.DocumentControl
    Protected Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
    Protected Friend WithEvents TDetAsientos As FENLEREN.Data.Movimientos.Contabilidad.DetalleAsientos
    Protected Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TCuentas As FENLEREN.Data.Maestros.Contabilidad.PGC
    Protected Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
    Protected Friend WithEvents LblAsiento As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtAsiento As FENLEREN.Windows.BaseControls.IDTextBox
    Protected Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFechaValor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents TxtFechaValor As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblNumDocumento As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNumDocumento As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents DgvDetalle As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClComentario As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCCoste As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClNombreCcoste As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDebe As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClHaber As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClPunteado As Pribeza.WinForms.DGVCheckBoxColumn
    Protected Friend WithEvents LblApuntes As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LstApuntes As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClFecha As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClRecentAsiento As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentFechaValor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentCuenta As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentNombreCuenta As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentComentario As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentCC As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentDebe As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentHaber As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRecentDocumento As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LblDiferencia As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtDiferencia As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TConceptos As FENLEREN.Data.Maestros.Contabilidad.Conceptos
    Protected Friend WithEvents LblTipoAsiento As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoAsiento As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents CmdAsientoPredefinido As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsVerRelaciones As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsbExtracto As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsTools As System.Windows.Forms.ToolStripDropDownButton
    Protected Friend WithEvents tsbRegularizar As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents TsbCierreApertura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsbFechaBloqueo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsbRenumeracion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClTipoApunte As Pribeza.WinForms.DGVNumericColumn

End Class
End Namespace
