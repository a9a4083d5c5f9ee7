Imports Pribeza.WinForms

Namespace Movimientos.Contabilidad
Partial Class FrmFacturasRecibidas
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasRecibidas))
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.ClDebe.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(2, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.ClDebe.SummaryCell = DgvNumericCell4
        Me.ClDebe.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.Font = Nothing
        Me.ClDebe.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.ToolTipText = "Importe del apunte al Debe"
        Me.ClDebe.Width = 90
        Me.ClHaber.ButtonImage = Nothing
        Me.ClHaber.ColumnTitle = "Haber"
        Me.ClHaber.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClHaber.DataBaseField = "Haber"
        ClHaber.Decimals = CType(2, Byte)
        Me.ClHaber.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.Font = Nothing
        Me.ClHaber.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.FillWeight = CType(100, Byte)
        ClHaber.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        ClHaber.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        ClHaber.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClHaber.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClHaber.Name = "ClHaber"
        Me.ClHaber.ReadOnly = True
        Me.ClHaber.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(2, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell5.ShowButton = False
        Me.ClHaber.SummaryCell = DgvNumericCell5
        Me.ClHaber.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.Font = Nothing
        Me.ClHaber.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.ToolTipText = "Importe del apunte al Haber"
        Me.ClHaber.Width = 90
        Me.Row24.ColumnCount = 7
        Me.Row20.SetColumnSpan(Me.Row24, 2)
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row24.Controls.Add(Me.LblNumDoc_DA, 4, 0)
        Me.Row24.Controls.Add(Me.TxtAsiento_DA, 0, 1)
        Me.Row24.Controls.Add(Me.LblAsiento_DA, 0, 0)
        Me.Row24.Controls.Add(Me.LblNumFra_DA, 5, 0)
        Me.Row24.Controls.Add(Me.TxtNumFra_DA, 5, 1)
        Me.Row24.Controls.Add(Me.TxtFechaAsiento_DA, 2, 1)
        Me.Row24.Controls.Add(Me.TxtFechaValor_DA, 3, 1)
        Me.Row24.Controls.Add(Me.LblFecAsiento_DA, 2, 0)
        Me.Row24.Controls.Add(Me.LblFechaValor_DA, 3, 0)
        Me.Row24.Controls.Add(Me.TxtNumDoc_DA, 4, 1)
        Me.Row24.Controls.Add(Me.CmdShowAsiento, 1, 1)
        Me.Row24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row24.Location = New System.Drawing.Point(3, 172)
        Me.Row24.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row24.Name = "Row24"
        Me.Row24.RowCount = 2
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row24.Size = New System.Drawing.Size(981, 44)
        Me.Row24.TabIndex = 5
        '
        'LblNumDoc_DA
        '
        Me.LblNumDoc_DA.AutoSize = True
        Me.LblNumDoc_DA.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumDoc_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumDoc_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumDoc_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumDoc_DA.Location = New System.Drawing.Point(367, 0)
        Me.LblNumDoc_DA.Name = "LblNumDoc_DA"
        Me.LblNumDoc_DA.Size = New System.Drawing.Size(144, 16)
        Me.LblNumDoc_DA.TabIndex = 6
        Me.LblNumDoc_DA.Text = "Número Documento"
        Me.LblNumDoc_DA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento_DA
        '
        Me.TxtAsiento_DA.BackColor = System.Drawing.Color.Empty
        Me.TxtAsiento_DA.DataBaseField = ""
        Me.TxtAsiento_DA.DataBaseValue = ""
        Me.TxtAsiento_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento_DA.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento_DA.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAsiento_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento_DA.Location = New System.Drawing.Point(3, 19)
        Me.TxtAsiento_DA.MaxLength = 15
        Me.TxtAsiento_DA.Name = "TxtAsiento_DA"
        Me.TxtAsiento_DA.ReadOnly = True
        Me.TxtAsiento_DA.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAsiento_DA.RelatedForm = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmAsientos)
        Me.TxtAsiento_DA.RelatedTable = Nothing
        Me.TxtAsiento_DA.Size = New System.Drawing.Size(94, 20)
        Me.TxtAsiento_DA.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAsiento_DA, "NIF o DNI del Proveedor o Acreedor")
        '
        'LblAsiento_DA
        '
        Me.LblAsiento_DA.AutoSize = True
        Me.LblAsiento_DA.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsiento_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsiento_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsiento_DA.Location = New System.Drawing.Point(3, 0)
        Me.LblAsiento_DA.Name = "LblAsiento_DA"
        Me.LblAsiento_DA.Size = New System.Drawing.Size(94, 16)
        Me.LblAsiento_DA.TabIndex = 0
        Me.LblAsiento_DA.Text = "Número Asiento"
        Me.LblAsiento_DA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNumFra_DA
        '
        Me.LblNumFra_DA.AutoSize = True
        Me.LblNumFra_DA.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumFra_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumFra_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumFra_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumFra_DA.Location = New System.Drawing.Point(517, 0)
        Me.LblNumFra_DA.Name = "LblNumFra_DA"
        Me.LblNumFra_DA.Size = New System.Drawing.Size(144, 16)
        Me.LblNumFra_DA.TabIndex = 8
        Me.LblNumFra_DA.Text = "Número Factura"
        Me.LblNumFra_DA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumFra_DA
        '
        Me.TxtNumFra_DA.BackColor = System.Drawing.Color.Empty
        Me.TxtNumFra_DA.DataBaseField = ""
        Me.TxtNumFra_DA.DataBaseValue = ""
        Me.TxtNumFra_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNumFra_DA.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumFra_DA.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNumFra_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumFra_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumFra_DA.Location = New System.Drawing.Point(517, 19)
        Me.TxtNumFra_DA.MaxLength = 50
        Me.TxtNumFra_DA.Name = "TxtNumFra_DA"
        Me.TxtNumFra_DA.ReadOnly = True
        Me.TxtNumFra_DA.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNumFra_DA.RelatedForm = Nothing
        Me.TxtNumFra_DA.RelatedTable = Nothing
        Me.TxtNumFra_DA.Size = New System.Drawing.Size(144, 20)
        Me.TxtNumFra_DA.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtNumFra_DA, "Primer apellido del proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dejar en blanco en caso de entidad" & _
        "es jurídicas.")
        '
        'TxtFechaAsiento_DA
        '
        Me.TxtFechaAsiento_DA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaAsiento_DA.DataBaseField = Nothing
        Me.TxtFechaAsiento_DA.DateValue = Nothing
        Me.TxtFechaAsiento_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaAsiento_DA.DropDownHeight = 1
        Me.TxtFechaAsiento_DA.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaAsiento_DA.IntegralHeight = False
        Me.TxtFechaAsiento_DA.Location = New System.Drawing.Point(127, 19)
        Me.TxtFechaAsiento_DA.Name = "TxtFechaAsiento_DA"
        Me.TxtFechaAsiento_DA.ReadOnly = True
        Me.TxtFechaAsiento_DA.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaAsiento_DA.TabIndex = 3
        '
        'TxtFechaValor_DA
        '
        Me.TxtFechaValor_DA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValor_DA.DataBaseField = Nothing
        Me.TxtFechaValor_DA.DateValue = Nothing
        Me.TxtFechaValor_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaValor_DA.DropDownHeight = 1
        Me.TxtFechaValor_DA.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValor_DA.IntegralHeight = False
        Me.TxtFechaValor_DA.Location = New System.Drawing.Point(247, 19)
        Me.TxtFechaValor_DA.Name = "TxtFechaValor_DA"
        Me.TxtFechaValor_DA.ReadOnly = True
        Me.TxtFechaValor_DA.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaValor_DA.TabIndex = 5
        '
        'LblFecAsiento_DA
        '
        Me.LblFecAsiento_DA.AutoSize = True
        Me.LblFecAsiento_DA.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecAsiento_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecAsiento_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecAsiento_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecAsiento_DA.Location = New System.Drawing.Point(127, 0)
        Me.LblFecAsiento_DA.Name = "LblFecAsiento_DA"
        Me.LblFecAsiento_DA.Size = New System.Drawing.Size(114, 16)
        Me.LblFecAsiento_DA.TabIndex = 2
        Me.LblFecAsiento_DA.Text = "Fecha asiento"
        Me.LblFecAsiento_DA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaValor_DA
        '
        Me.LblFechaValor_DA.AutoSize = True
        Me.LblFechaValor_DA.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaValor_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaValor_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaValor_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaValor_DA.Location = New System.Drawing.Point(247, 0)
        Me.LblFechaValor_DA.Name = "LblFechaValor_DA"
        Me.LblFechaValor_DA.Size = New System.Drawing.Size(114, 16)
        Me.LblFechaValor_DA.TabIndex = 4
        Me.LblFechaValor_DA.Text = "Fecha Valor"
        Me.LblFechaValor_DA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumDoc_DA
        '
        Me.TxtNumDoc_DA.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumDoc_DA.DataBaseField = Nothing
        Me.TxtNumDoc_DA.DataBaseValue = ""
        Me.TxtNumDoc_DA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNumDoc_DA.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumDoc_DA.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNumDoc_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumDoc_DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumDoc_DA.Location = New System.Drawing.Point(367, 19)
        Me.TxtNumDoc_DA.Name = "TxtNumDoc_DA"
        Me.TxtNumDoc_DA.ReadOnly = True
        Me.TxtNumDoc_DA.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNumDoc_DA.RelatedForm = Nothing
        Me.TxtNumDoc_DA.RelatedTable = Nothing
        Me.TxtNumDoc_DA.Size = New System.Drawing.Size(144, 20)
        Me.TxtNumDoc_DA.TabIndex = 7
        '
        'CmdShowAsiento
        '
        Me.CmdShowAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdShowAsiento.Image = My.Resources.Resources.FullView_16x16
        Me.CmdShowAsiento.Location = New System.Drawing.Point(100, 20)
        Me.CmdShowAsiento.Margin = New System.Windows.Forms.Padding(0, 4, 3, 2)
        Me.CmdShowAsiento.Name = "CmdShowAsiento"
        Me.CmdShowAsiento.Size = New System.Drawing.Size(21, 22)
        Me.CmdShowAsiento.TabIndex = 10
        Me.CmdShowAsiento.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdShowAsiento, "Abre el asiento relacionado en una nueva ventana")
        '
        'Row21
        '
        Me.Row21.ColumnCount = 5
        Me.Row20.SetColumnSpan(Me.Row21, 2)
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row21.Controls.Add(Me.LblTipoNif, 1, 0)
        Me.Row21.Controls.Add(Me.CmbTipoNif, 1, 1)
        Me.Row21.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row21.Controls.Add(Me.TxtNombre, 2, 1)
        Me.Row21.Controls.Add(Me.TxtNif, 0, 1)
        Me.Row21.Controls.Add(Me.LblNif, 0, 0)
        Me.Row21.Controls.Add(Me.LblApellido1, 3, 0)
        Me.Row21.Controls.Add(Me.TxtApellido1, 3, 1)
        Me.Row21.Controls.Add(Me.LblApellido2, 4, 0)
        Me.Row21.Controls.Add(Me.TxtApellido2, 4, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(3, 20)
        Me.Row21.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row21.Size = New System.Drawing.Size(981, 44)
        Me.Row21.TabIndex = 1
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(143, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(134, 16)
        Me.LblTipoNif.TabIndex = 2
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(283, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(274, 16)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(3, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(134, 16)
        Me.LblNif.TabIndex = 0
        Me.LblNif.Text = "NIF / DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido1
        '
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(563, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(204, 16)
        Me.LblApellido1.TabIndex = 6
        Me.LblApellido1.Text = "Apellido 1"
        Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido2
        '
        Me.LblApellido2.AutoSize = True
        Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido2.Location = New System.Drawing.Point(773, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(205, 16)
        Me.LblApellido2.TabIndex = 8
        Me.LblApellido2.Text = "Apellido 2"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row22
        '
        Me.Row22.ColumnCount = 3
        Me.Row20.SetColumnSpan(Me.Row22, 2)
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row22.Controls.Add(Me.LblDomicilio, 2, 0)
        Me.Row22.Controls.Add(Me.TxtDomicilio, 2, 1)
        Me.Row22.Controls.Add(Me.TxtTelefonos, 1, 1)
        Me.Row22.Controls.Add(Me.LblTelefonos, 1, 0)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(3, 64)
        Me.Row22.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.Size = New System.Drawing.Size(981, 44)
        Me.Row22.TabIndex = 2
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(591, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(387, 16)
        Me.LblDomicilio.TabIndex = 4
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(395, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(190, 16)
        Me.LblTelefonos.TabIndex = 2
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(3, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(386, 16)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row23
        '
        Me.Row23.ColumnCount = 5
        Me.Row20.SetColumnSpan(Me.Row23, 2)
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row23.Controls.Add(Me.LblPais, 4, 0)
        Me.Row23.Controls.Add(Me.LblCodPostal, 0, 0)
        Me.Row23.Controls.Add(Me.TxtCodPostal, 0, 1)
        Me.Row23.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row23.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(3, 108)
        Me.Row23.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(981, 44)
        Me.Row23.TabIndex = 3
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(767, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(211, 16)
        Me.LblPais.TabIndex = 7
        Me.LblPais.Text = "Pais"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(84, 16)
        Me.LblCodPostal.TabIndex = 0
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(91, 19)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 22)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Nothing
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(117, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(384, 16)
        Me.LblPoblacion.TabIndex = 3
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(507, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(254, 16)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDatosFiscales
        '
        Me.LblDatosFiscales.AutoSize = True
        Me.LblDatosFiscales.BackColor = System.Drawing.Color.LightGreen
        Me.LblDatosFiscales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row20.SetColumnSpan(Me.LblDatosFiscales, 2)
        Me.LblDatosFiscales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDatosFiscales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDatosFiscales.ForeColor = System.Drawing.Color.Navy
        Me.LblDatosFiscales.Location = New System.Drawing.Point(3, 0)
        Me.LblDatosFiscales.Name = "LblDatosFiscales"
        Me.LblDatosFiscales.Size = New System.Drawing.Size(981, 20)
        Me.LblDatosFiscales.TabIndex = 0
        Me.LblDatosFiscales.Text = "Datos fiscales del Proveedor / Acreedor"
        Me.LblDatosFiscales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAsientoContable
        '
        Me.LblAsientoContable.AutoSize = True
        Me.LblAsientoContable.BackColor = System.Drawing.Color.LightGreen
        Me.LblAsientoContable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row20.SetColumnSpan(Me.LblAsientoContable, 2)
        Me.LblAsientoContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsientoContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblAsientoContable.ForeColor = System.Drawing.Color.Navy
        Me.LblAsientoContable.Location = New System.Drawing.Point(3, 152)
        Me.LblAsientoContable.Name = "LblAsientoContable"
        Me.LblAsientoContable.Size = New System.Drawing.Size(981, 20)
        Me.LblAsientoContable.TabIndex = 4
        Me.LblAsientoContable.Text = "Asiento Contable"
        Me.LblAsientoContable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblReciboPago
        '
        Me.LblReciboPago.AutoSize = True
        Me.LblReciboPago.BackColor = System.Drawing.Color.LightGreen
        Me.LblReciboPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblReciboPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReciboPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblReciboPago.ForeColor = System.Drawing.Color.Navy
        Me.LblReciboPago.Location = New System.Drawing.Point(3, 351)
        Me.LblReciboPago.Name = "LblReciboPago"
        Me.LblReciboPago.Size = New System.Drawing.Size(487, 20)
        Me.LblReciboPago.TabIndex = 7
        Me.LblReciboPago.Text = "Recibos de pago"
        Me.LblReciboPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstRecibosPago
        '
        Me.LstRecibosPago.AllowRemove = False
        Me.LstRecibosPago.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClIDRecibo, Me.ClFechaRecibo, Me.ClFechaVtoRecibo, Me.ClVtoRecibo, Me.ClImporteRecibo, Me.ClDeudaRecibo, Me.ClIBANRecibo, Me.ClBancoRecibo})
        Me.LstRecibosPago.ContextMenuStrip = Me.CtxRecibosPago
        Me.LstRecibosPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstRecibosPago.FullRowSelect = True
        Me.LstRecibosPago.HideSelection = False
        Me.LstRecibosPago.Location = New System.Drawing.Point(3, 374)
        Me.LstRecibosPago.MultiSelect = False
        Me.LstRecibosPago.Name = "LstRecibosPago"
        Me.LstRecibosPago.Size = New System.Drawing.Size(487, 144)
        Me.LstRecibosPago.TabIndex = 8
        Me.LstRecibosPago.UseCompatibleStateImageBehavior = False
        Me.LstRecibosPago.View = System.Windows.Forms.View.Details
        Me.LstRecibosPago.VirtualMode = True
        '
        'ClIDRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClIDRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClIDRecibo, "String")
        Me.ClIDRecibo.Text = "ID Recibo"
        '
        'ClFechaRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClFechaRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClFechaRecibo, "DateTime")
        Me.ClFechaRecibo.Text = "Fecha Emisión"
        '
        'ClFechaVtoRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClFechaVtoRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClFechaVtoRecibo, "DateTime")
        Me.ClFechaVtoRecibo.Text = "Fecha Vcto."
        '
        'ClVtoRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClVtoRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClVtoRecibo, "Int16")
        Me.ClVtoRecibo.Text = "Número Vcto."
        Me.ClVtoRecibo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClImporteRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClImporteRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClImporteRecibo, "Decimal")
        Me.ClImporteRecibo.Text = "Importe"
        Me.ClImporteRecibo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDeudaRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClDeudaRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClDeudaRecibo, "Decimal")
        Me.ClDeudaRecibo.Text = "Pendiente"
        Me.ClDeudaRecibo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClIBANRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClIBANRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClIBANRecibo, "String")
        Me.ClIBANRecibo.Text = "IBAN / Cuenta"
        '
        'ClBancoRecibo
        '
        Me.LstRecibosPago.SetHeaderToolTip(ClBancoRecibo, "")
        Me.LstRecibosPago.SetSortDataType(ClBancoRecibo, "String")
        Me.ClBancoRecibo.Text = "Banco / SWIFT"
        '
        'CtxRecibosPago
        '
        Me.CtxRecibosPago.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuModificaVctos})
        Me.CtxRecibosPago.Name = "CtxRecibosPago"
        Me.CtxRecibosPago.Size = New System.Drawing.Size(268, 54)
        '
        'MnuModificaVctos
        '
        Me.MnuModificaVctos.Name = "MnuModificaVctos"
        Me.MnuModificaVctos.Size = New System.Drawing.Size(267, 22)
        Me.MnuModificaVctos.Text = "Modificar vencimientos de la factura"
        '
        'LblDocumentosOrigen
        '
        Me.LblDocumentosOrigen.AutoSize = True
        Me.LblDocumentosOrigen.BackColor = System.Drawing.Color.LightGreen
        Me.LblDocumentosOrigen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentosOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDocumentosOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDocumentosOrigen.ForeColor = System.Drawing.Color.Navy
        Me.LblDocumentosOrigen.Location = New System.Drawing.Point(496, 351)
        Me.LblDocumentosOrigen.Name = "LblDocumentosOrigen"
        Me.LblDocumentosOrigen.Size = New System.Drawing.Size(488, 20)
        Me.LblDocumentosOrigen.TabIndex = 9
        Me.LblDocumentosOrigen.Text = "Documentos de Origen"
        Me.LblDocumentosOrigen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstDocumentosOrigen
        '
        Me.LstDocumentosOrigen.AllowRemove = False
        Me.LstDocumentosOrigen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClTipoOrigen, Me.ClIDOrigen, Me.ClFechaOrigen, Me.ClProveedorOrigen, Me.ClNombreOrigen, Me.ClImporteOrigen, Me.ClConformadoOrigen, Me.ClReferenciaOrigen})
        Me.LstDocumentosOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDocumentosOrigen.FullRowSelect = True
        Me.LstDocumentosOrigen.HideSelection = False
        Me.LstDocumentosOrigen.Location = New System.Drawing.Point(496, 374)
        Me.LstDocumentosOrigen.MultiSelect = False
        Me.LstDocumentosOrigen.Name = "LstDocumentosOrigen"
        Me.LstDocumentosOrigen.Size = New System.Drawing.Size(488, 144)
        Me.LstDocumentosOrigen.TabIndex = 10
        Me.LstDocumentosOrigen.UseCompatibleStateImageBehavior = False
        Me.LstDocumentosOrigen.View = System.Windows.Forms.View.Details
        Me.LstDocumentosOrigen.VirtualMode = True
        '
        'ClTipoOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClTipoOrigen, "Tipo de documento Origen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alb = Albarán de compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dev = Devolu" & _
        "ción a proveedor.")
        Me.LstDocumentosOrigen.SetSortDataType(ClTipoOrigen, "String")
        Me.ClTipoOrigen.Text = "Tipo"
        '
        'ClIDOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClIDOrigen, "Número del documento de origen")
        Me.LstDocumentosOrigen.SetSortDataType(ClIDOrigen, "String")
        Me.ClIDOrigen.Text = "Número"
        '
        'ClFechaOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClFechaOrigen, "Fecha del documento de origen")
        Me.LstDocumentosOrigen.SetSortDataType(ClFechaOrigen, "DateTime")
        Me.ClFechaOrigen.Text = "Fecha"
        '
        'ClProveedorOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClProveedorOrigen, "Código de proveedor en el documento origen")
        Me.LstDocumentosOrigen.SetSortDataType(ClProveedorOrigen, "String")
        Me.ClProveedorOrigen.Text = "Proveedor"
        '
        'ClNombreOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClNombreOrigen, "Nombre Fiscal del proveedor en el documento origen")
        Me.LstDocumentosOrigen.SetSortDataType(ClNombreOrigen, "String")
        Me.ClNombreOrigen.Text = "Nombre Fiscal"
        '
        'ClImporteOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClImporteOrigen, "Importe TOTAL de la base imponible en el documento de origen")
        Me.LstDocumentosOrigen.SetSortDataType(ClImporteOrigen, "Decimal")
        Me.ClImporteOrigen.Text = "Base Imponible"
        '
        'ClConformadoOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClConformadoOrigen, "Importe conformado a través de esta factura")
        Me.LstDocumentosOrigen.SetSortDataType(ClConformadoOrigen, "Decimal")
        Me.ClConformadoOrigen.Text = "Conformado"
        '
        'ClReferenciaOrigen
        '
        Me.LstDocumentosOrigen.SetHeaderToolTip(ClReferenciaOrigen, "Referencia en el documento de origen")
        Me.LstDocumentosOrigen.SetSortDataType(ClReferenciaOrigen, "String")
        Me.ClReferenciaOrigen.Text = "Referencia"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDocumentacion.Controls.Add(Me.DocumentControl1)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(993, 527)
        Me.TbpDocumentacion.TabIndex = 2
        Me.TbpDocumentacion.Text = "Documentación"
        '
        'DocumentControl1
        '
        Me.DocumentControl1.DataBaseField = "FactRecibida"
        Me.DocumentControl1.DataBaseKey = "Ejercicio"
        Me.DocumentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl1.Location = New System.Drawing.Point(3, 3)
        Me.DocumentControl1.Name = "DocumentControl1"
        Me.DocumentControl1.Size = New System.Drawing.Size(987, 521)
        Me.DocumentControl1.TabIndex = 0
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'TFacturasRecibidas
        '
        Me.TFacturasRecibidas.EnsureUpdate = True
        Me.TFacturasRecibidas.MaxIdLenght = CType(6, Byte)
        Me.TFacturasRecibidas.PrTelefonos = ""
        Me.TFacturasRecibidas.QuickMaxRegisters = CType(30, Short)
        Me.TFacturasRecibidas.TableName = "FacturasRecibidas"
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = CType(30, Short)
        Me.TAsientos.TableName = "Asientos"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.TsbExtracto, Me.TsContabilizarPagos})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1001, 31)
        Me.SecondaryStrip.TabIndex = 10
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extrato"
        '
        'TsContabilizarPagos
        '
        Me.TsContabilizarPagos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizarPagos.Image = My.Resources.Resources.NuevoPago
        Me.TsContabilizarPagos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizarPagos.Name = "TsContabilizarPagos"
        Me.TsContabilizarPagos.Size = New System.Drawing.Size(28, 28)
        Me.TsContabilizarPagos.Text = "Contabilizar pagos"
        '
        'FrmFacturasRecibidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1000, 450)
        Me.ClearOnSave = False
        Me.ClientSize = New System.Drawing.Size(1001, 584)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TFacturasRecibidas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmFacturasRecibidas"
        Me.Text = "Facturas Recibidas"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpFactura.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TbpDatos.ResumeLayout(False)
        Me.Row20.ResumeLayout(False)
        Me.Row20.PerformLayout()
        CType(Me.DgvAsiento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row24.ResumeLayout(False)
        Me.Row24.PerformLayout()
        Me.Row21.ResumeLayout(False)
        Me.Row21.PerformLayout()
        Me.Row22.ResumeLayout(False)
        Me.Row22.PerformLayout()
        Me.Row23.ResumeLayout(False)
        Me.Row23.PerformLayout()
        Me.CtxRecibosPago.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
