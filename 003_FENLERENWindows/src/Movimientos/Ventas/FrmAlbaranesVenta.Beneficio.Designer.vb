Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
	Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
	Private Sub InitializeComponentPart6()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlbaranesVenta))
		Dim DGVCell42 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DGVCell41 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DGVCell40 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DgvFieldRelation11 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
		Dim DGVCell39 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DgvFieldRelation10 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
		Dim DGVCell38 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DGVCell37 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
		Dim DGVCell36 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DGVCell35 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
		Dim DGVCell34 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DGVCell33 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		'
		'TxtMargenLineaCoste
		'
		Me.TxtMargenLineaCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtMargenLineaCoste.Name = "TxtMargenLineaCoste"
		Me.TxtMargenLineaCoste.ReadOnly = True
		Me.TxtMargenLineaCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtMargenLineaCoste.Size = New System.Drawing.Size(93, 20)
		Me.TxtMargenLineaCoste.TabIndex = 7
		Me.TxtMargenLineaCoste.TabStop = False
		Me.TxtMargenLineaCoste.Text = "0,00"
		Me.TxtMargenLineaCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtMargenLineaCoste.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'TxtMargenLineaPvp
		'
		Me.TxtMargenLineaPvp.BackColor = System.Drawing.Color.Empty
		Me.TxtMargenLineaPvp.DataBaseField = ""
		Me.TxtMargenLineaPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtMargenLineaPvp.Decimals = CType(2, Byte)
		Me.TxtMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtMargenLineaPvp.FocusedBackColor = System.Drawing.Color.Empty
		Me.TxtMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtMargenLineaPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TxtMargenLineaPvp.Location = New System.Drawing.Point(399, 21)
		Me.TxtMargenLineaPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtMargenLineaPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtMargenLineaPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtMargenLineaPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtMargenLineaPvp.Name = "TxtMargenLineaPvp"
		Me.TxtMargenLineaPvp.ReadOnly = True
		Me.TxtMargenLineaPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtMargenLineaPvp.Size = New System.Drawing.Size(96, 20)
		Me.TxtMargenLineaPvp.TabIndex = 9
		Me.TxtMargenLineaPvp.TabStop = False
		Me.TxtMargenLineaPvp.Text = "0,00"
		Me.TxtMargenLineaPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtMargenLineaPvp.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'Row42
		'
		Me.Row42.ColumnCount = 5
		Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row42.Controls.Add(Me.LblCosteTotal, 0, 0)
		Me.Row42.Controls.Add(Me.TxtCosteTotal, 0, 1)
		Me.Row42.Controls.Add(Me.LblNetoVenta, 1, 0)
		Me.Row42.Controls.Add(Me.LblBenefTotal, 2, 0)
		Me.Row42.Controls.Add(Me.LblMargenCoste, 3, 0)
		Me.Row42.Controls.Add(Me.LblMargenPvp, 4, 0)
		Me.Row42.Controls.Add(Me.TxtNetoVenta, 1, 1)
		Me.Row42.Controls.Add(Me.TxtBenefTotal, 2, 1)
		Me.Row42.Controls.Add(Me.TxtMargenCoste, 3, 1)
		Me.Row42.Controls.Add(Me.TxtMargenPvp, 4, 1)
		Me.Row42.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row42.Location = New System.Drawing.Point(3, 44)
		Me.Row42.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Row42.Name = "Row42"
		Me.Row42.RowCount = 2
		Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
		Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row42.Size = New System.Drawing.Size(498, 44)
		Me.Row42.TabIndex = 1
		'
		'LblCosteTotal
		'
		Me.LblCosteTotal.AutoSize = True
		Me.LblCosteTotal.BackColor = System.Drawing.SystemColors.Control
		Me.LblCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblCosteTotal.Location = New System.Drawing.Point(3, 0)
		Me.LblCosteTotal.Name = "LblCosteTotal"
		Me.LblCosteTotal.Size = New System.Drawing.Size(93, 18)
		Me.LblCosteTotal.TabIndex = 0
		Me.LblCosteTotal.Text = "Coste Total"
		Me.LblCosteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtCosteTotal
		'
		Me.TxtCosteTotal.BackColor = System.Drawing.Color.Empty
		Me.TxtCosteTotal.DataBaseField = "Coste"
		Me.TxtCosteTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtCosteTotal.Decimals = CType(2, Byte)
		Me.TxtCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCosteTotal.FocusedBackColor = System.Drawing.Color.Empty
		Me.TxtCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCosteTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TxtCosteTotal.Location = New System.Drawing.Point(3, 21)
		Me.TxtCosteTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtCosteTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtCosteTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtCosteTotal.Name = "TxtCosteTotal"
		Me.TxtCosteTotal.ReadOnly = True
		Me.TxtCosteTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtCosteTotal.Size = New System.Drawing.Size(93, 20)
		Me.TxtCosteTotal.TabIndex = 1
		Me.TxtCosteTotal.TabStop = False
		Me.TxtCosteTotal.Text = "0,00"
		Me.TxtCosteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtCosteTotal.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'LblNetoVenta
		'
		Me.LblNetoVenta.AutoSize = True
		Me.LblNetoVenta.BackColor = System.Drawing.SystemColors.Control
		Me.LblNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNetoVenta.Location = New System.Drawing.Point(102, 0)
		Me.LblNetoVenta.Name = "LblNetoVenta"
		Me.LblNetoVenta.Size = New System.Drawing.Size(93, 18)
		Me.LblNetoVenta.TabIndex = 2
		Me.LblNetoVenta.Text = "Neto de Venta"
		Me.LblNetoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblBenefTotal
		'
		Me.LblBenefTotal.AutoSize = True
		Me.LblBenefTotal.BackColor = System.Drawing.SystemColors.Control
		Me.LblBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblBenefTotal.Location = New System.Drawing.Point(201, 0)
		Me.LblBenefTotal.Name = "LblBenefTotal"
		Me.LblBenefTotal.Size = New System.Drawing.Size(93, 18)
		Me.LblBenefTotal.TabIndex = 4
		Me.LblBenefTotal.Text = "Beneficio"
		Me.LblBenefTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblMargenCoste
		'
		Me.LblMargenCoste.AutoSize = True
		Me.LblMargenCoste.BackColor = System.Drawing.SystemColors.Control
		Me.LblMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblMargenCoste.Location = New System.Drawing.Point(300, 0)
		Me.LblMargenCoste.Name = "LblMargenCoste"
		Me.LblMargenCoste.Size = New System.Drawing.Size(93, 18)
		Me.LblMargenCoste.TabIndex = 6
		Me.LblMargenCoste.Text = "%Margen Coste"
		Me.LblMargenCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblMargenPvp
		'
		Me.LblMargenPvp.AutoSize = True
		Me.LblMargenPvp.BackColor = System.Drawing.SystemColors.Control
		Me.LblMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblMargenPvp.Location = New System.Drawing.Point(399, 0)
		Me.LblMargenPvp.Name = "LblMargenPvp"
		Me.LblMargenPvp.Size = New System.Drawing.Size(96, 18)
		Me.LblMargenPvp.TabIndex = 8
		Me.LblMargenPvp.Text = "%Margen Pvp"
		Me.LblMargenPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtNetoVenta
		'
		Me.TxtNetoVenta.BackColor = System.Drawing.Color.Empty
		Me.TxtNetoVenta.DataBaseField = "TotalSinDtos"
		Me.TxtNetoVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtNetoVenta.Decimals = CType(2, Byte)
		Me.TxtNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNetoVenta.FocusedBackColor = System.Drawing.Color.Empty
		Me.TxtNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNetoVenta.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TxtNetoVenta.Location = New System.Drawing.Point(102, 21)
		Me.TxtNetoVenta.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtNetoVenta.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtNetoVenta.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtNetoVenta.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtNetoVenta.Name = "TxtNetoVenta"
		Me.TxtNetoVenta.ReadOnly = True
		Me.TxtNetoVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtNetoVenta.Size = New System.Drawing.Size(93, 20)
		Me.TxtNetoVenta.TabIndex = 3
		Me.TxtNetoVenta.TabStop = False
		Me.TxtNetoVenta.Text = "0,00"
		Me.TxtNetoVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtNetoVenta.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'TxtBenefTotal
		'
		Me.TxtBenefTotal.BackColor = System.Drawing.Color.Empty
		Me.TxtBenefTotal.DataBaseField = "BeneficioBruto"
		Me.TxtBenefTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtBenefTotal.Decimals = CType(2, Byte)
		Me.TxtBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtBenefTotal.FocusedBackColor = System.Drawing.Color.Empty
		Me.TxtBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtBenefTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TxtBenefTotal.Location = New System.Drawing.Point(201, 21)
		Me.TxtBenefTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtBenefTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtBenefTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtBenefTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtBenefTotal.Name = "TxtBenefTotal"
		Me.TxtBenefTotal.ReadOnly = True
		Me.TxtBenefTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtBenefTotal.Size = New System.Drawing.Size(93, 20)
		Me.TxtBenefTotal.TabIndex = 5
		Me.TxtBenefTotal.TabStop = False
		Me.TxtBenefTotal.Text = "0,00"
		Me.TxtBenefTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtBenefTotal.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'TxtMargenCoste
		'
		Me.TxtMargenCoste.BackColor = System.Drawing.Color.Empty
		Me.TxtMargenCoste.DataBaseField = ""
		Me.TxtMargenCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtMargenCoste.Decimals = CType(2, Byte)
		Me.TxtMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtMargenCoste.FocusedBackColor = System.Drawing.Color.Empty
		Me.TxtMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtMargenCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TxtMargenCoste.Location = New System.Drawing.Point(300, 21)
		Me.TxtMargenCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtMargenCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtMargenCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtMargenCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtMargenCoste.Name = "TxtMargenCoste"
		Me.TxtMargenCoste.ReadOnly = True
		Me.TxtMargenCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtMargenCoste.Size = New System.Drawing.Size(93, 20)
		Me.TxtMargenCoste.TabIndex = 7
		Me.TxtMargenCoste.TabStop = False
		Me.TxtMargenCoste.Text = "0,00"
		Me.TxtMargenCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtMargenCoste.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'TxtMargenPvp
		'
		Me.TxtMargenPvp.BackColor = System.Drawing.Color.Empty
		Me.TxtMargenPvp.DataBaseField = ""
		Me.TxtMargenPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtMargenPvp.Decimals = CType(2, Byte)
		Me.TxtMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtMargenPvp.FocusedBackColor = System.Drawing.Color.Empty
		Me.TxtMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtMargenPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TxtMargenPvp.Location = New System.Drawing.Point(399, 21)
		Me.TxtMargenPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtMargenPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
		Me.TxtMargenPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtMargenPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		Me.TxtMargenPvp.Name = "TxtMargenPvp"
		Me.TxtMargenPvp.ReadOnly = True
		Me.TxtMargenPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
		Me.TxtMargenPvp.Size = New System.Drawing.Size(96, 20)
		Me.TxtMargenPvp.TabIndex = 9
		Me.TxtMargenPvp.TabStop = False
		Me.TxtMargenPvp.Text = "0,00"
		Me.TxtMargenPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtMargenPvp.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
		'
		'Row43
		'
		Me.Row43.ColumnCount = 5
		Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
		Me.Row43.Controls.Add(Me.LblRiesgoCliente, 0, 0)
		Me.Row43.Controls.Add(Me.TxtRiesgoCliente, 0, 1)
		Me.Row43.Controls.Add(Me.LblRiesgoAcumulado, 1, 0)
		Me.Row43.Controls.Add(Me.LblRiesgoDisponible, 2, 0)
		Me.Row43.Controls.Add(Me.TxtRiesgoAcumulado, 1, 1)
		Me.Row43.Controls.Add(Me.TxtRiesgoDisponible, 2, 1)
		Me.Row43.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row43.Location = New System.Drawing.Point(3, 88)
		Me.Row43.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Row43.Name = "Row43"
		Me.Row43.RowCount = 2
		Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
		Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row43.Size = New System.Drawing.Size(498, 44)
		Me.Row43.TabIndex = 2
		'
		'LblRiesgoCliente
		'
		Me.LblRiesgoCliente.AutoSize = True
		Me.LblRiesgoCliente.BackColor = System.Drawing.SystemColors.Control
		Me.LblRiesgoCliente.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblRiesgoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblRiesgoCliente.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblRiesgoCliente.Location = New System.Drawing.Point(3, 0)
		Me.LblRiesgoCliente.Name = "LblRiesgoCliente"
		Me.LblRiesgoCliente.Size = New System.Drawing.Size(93, 18)
		Me.LblRiesgoCliente.TabIndex = 0
		Me.LblRiesgoCliente.Text = "Riesgo Cliente"
		Me.LblRiesgoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblRiesgoAcumulado
		'
		Me.LblRiesgoAcumulado.AutoSize = True
		Me.LblRiesgoAcumulado.BackColor = System.Drawing.SystemColors.Control
		Me.LblRiesgoAcumulado.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblRiesgoAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblRiesgoAcumulado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblRiesgoAcumulado.Location = New System.Drawing.Point(102, 0)
		Me.LblRiesgoAcumulado.Name = "LblRiesgoAcumulado"
		Me.LblRiesgoAcumulado.Size = New System.Drawing.Size(93, 18)
		Me.LblRiesgoAcumulado.TabIndex = 2
		Me.LblRiesgoAcumulado.Text = "Acumulado"
		Me.LblRiesgoAcumulado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblRiesgoDisponible
		'
		Me.LblRiesgoDisponible.AutoSize = True
		Me.LblRiesgoDisponible.BackColor = System.Drawing.SystemColors.Control
		Me.LblRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblRiesgoDisponible.Location = New System.Drawing.Point(201, 0)
		Me.LblRiesgoDisponible.Name = "LblRiesgoDisponible"
		Me.LblRiesgoDisponible.Size = New System.Drawing.Size(93, 18)
		Me.LblRiesgoDisponible.TabIndex = 4
		Me.LblRiesgoDisponible.Text = "Disponible"
		Me.LblRiesgoDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TbpAnticipos
		'
		Me.TbpAnticipos.BackColor = System.Drawing.SystemColors.Control
		Me.TbpAnticipos.Controls.Add(Me.LstAnticipos)
		Me.TbpAnticipos.Location = New System.Drawing.Point(4, 4)
		Me.TbpAnticipos.Margin = New System.Windows.Forms.Padding(0)
		Me.TbpAnticipos.Name = "TbpAnticipos"
		Me.TbpAnticipos.Size = New System.Drawing.Size(504, 178)
		Me.TbpAnticipos.TabIndex = 6
		Me.TbpAnticipos.Text = "Cobros Realizados"
		'
		'LstAnticipos
		'
		Me.LstAnticipos.AllowRemove = False
		Me.LstAnticipos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClAnticipoFecha, Me.ClAnticipoTipoPago, Me.ClAnticipoID, Me.ClAnticipoImporte, Me.ClAnticipoVendedor, Me.ClAnticipoComentario, Me.ClEsAnticipo, Me.ClNumCierre})
		Me.LstAnticipos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LstAnticipos.FullRowSelect = True
		Me.LstAnticipos.HideSelection = False
		Me.LstAnticipos.Location = New System.Drawing.Point(0, 0)
		Me.LstAnticipos.MultiSelect = False
		Me.LstAnticipos.Name = "LstAnticipos"
		Me.LstAnticipos.Size = New System.Drawing.Size(504, 178)
		Me.LstAnticipos.TabIndex = 0
		Me.LstAnticipos.UseCompatibleStateImageBehavior = False
		Me.LstAnticipos.View = System.Windows.Forms.View.Details
		Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoFecha, "Fecha de cobro")
		Me.LstAnticipos.SetSortDataType(Me.ClAnticipoFecha, "DateTime")
		Me.ClAnticipoFecha.Text = "Fecha"
		Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoTipoPago, "Tipo de cobro")
		Me.LstAnticipos.SetSortDataType(Me.ClAnticipoTipoPago, "String")
		Me.ClAnticipoTipoPago.Text = "Medio de pago"
		Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoID, "Identificador del registro relacionado")
		Me.LstAnticipos.SetSortDataType(Me.ClAnticipoID, "String")
		Me.ClAnticipoID.Text = "ID"
		Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoImporte, "Importe cobrado")
		Me.LstAnticipos.SetSortDataType(Me.ClAnticipoImporte, "Decimal")
		Me.ClAnticipoImporte.Text = "Importe"
		Me.ClAnticipoImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoVendedor, "Vendedor que realiza el cobro")
		Me.LstAnticipos.SetSortDataType(Me.ClAnticipoVendedor, "String")
		Me.ClAnticipoVendedor.Text = "Vendedor"
		Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoComentario, "Comentario al cobro")
		Me.LstAnticipos.SetSortDataType(Me.ClAnticipoComentario, "String")
		Me.ClAnticipoComentario.Text = "Comentario"
		Me.LstAnticipos.SetHeaderToolTip(Me.ClEsAnticipo, resources.GetString("ClEsAnticipo.HeaderToolTip"))
		Me.LstAnticipos.SetSortDataType(Me.ClEsAnticipo, "String")
		Me.ClEsAnticipo.Text = "Anticipo"
		Me.LstAnticipos.SetHeaderToolTip(Me.ClNumCierre, "Identificador del Cierre de Caja en el que se aloja el cobro")
		Me.LstAnticipos.SetSortDataType(Me.ClNumCierre, "String")
		Me.ClNumCierre.Text = "Cierre Caja"
		'
		'DgvArticulos
		'
		Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
		Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
		Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.DgvArticulos.Columns.Add(Me.ClNumPedido)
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
		Me.DgvArticulos.Columns.Add(Me.ClPrecioConIVA)
		Me.DgvArticulos.Columns.Add(Me.ClDto1)
		Me.DgvArticulos.Columns.Add(Me.ClDto2)
		Me.DgvArticulos.Columns.Add(Me.ClDto3)
		Me.DgvArticulos.Columns.Add(Me.ClMrgNeto)
		Me.DgvArticulos.Columns.Add(Me.ClMrgPmp)
		Me.DgvArticulos.Columns.Add(Me.ClImporte)
		Me.DgvArticulos.Columns.Add(Me.ClImporteConIVA)
		Me.DgvArticulos.Columns.Add(Me.ClCoste)
		Me.DgvArticulos.Columns.Add(Me.ClIVA)
		Me.DgvArticulos.Columns.Add(Me.ClNeto)
		Me.DgvArticulos.Columns.Add(Me.ClNoMoverStock)
		Me.DgvArticulos.Columns.Add(Me.ClLinPedido)
		Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
		Me.DgvArticulos.DataTable = Me.TLAlbVenta
		Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
		Me.DgvArticulos.DefaultCellStyle.Font = Nothing
		Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DgvArticulos.EditorValue = Nothing
		Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvArticulos.Location = New System.Drawing.Point(6, 189)
		Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
		Me.DgvArticulos.MarkFormAsModified = True
		Me.DgvArticulos.Name = "DgvArticulos"
		Me.DgvArticulos.ReadOnly = False
		Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
		Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Double
		Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
		Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvArticulos.Size = New System.Drawing.Size(1164, 302)
		Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
		Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
		Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvArticulos.TabIndex = 2
		Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículo del Albarán")
		'
		'ClNumPedido
		'
		Me.ClNumPedido.ButtonImage = Nothing
		Me.ClNumPedido.ColumnTitle = "Nº Pedido"
		Me.ClNumPedido.DataBaseField = "NumPedido"
		Me.ClNumPedido.DataTable = Nothing
		Me.ClNumPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClNumPedido.DefaultCellStyle.Font = Nothing
		Me.ClNumPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClNumPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClNumPedido.FillWeight = CType(100, Byte)
		Me.ClNumPedido.MaxLenght = 10
		Me.ClNumPedido.MinimumWidth = 70
		Me.ClNumPedido.Name = "ClNumPedido"
		Me.ClNumPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.ClNumPedido.ReadOnly = True
		Me.ClNumPedido.RelatedForm = Nothing
		DGVCell42.DataTable = Nothing
		DGVCell42.DataValue = ""
		DGVCell42.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell42.ShowButton = False
		Me.ClNumPedido.SummaryCell = DGVCell42
		Me.ClNumPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClNumPedido.SummaryCellStyle.Font = Nothing
		Me.ClNumPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClNumPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClNumPedido.ToolTipText = Nothing
		Me.ClNumPedido.Visible = False
		Me.ClNumPedido.Width = 85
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
		Me.ClArticulo.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
		Me.ClArticulo.ShowButton = True
		Me.ClArticulo.ShowSummaryCell = True
		DGVCell41.DataTable = Nothing
		DGVCell41.DataValue = ""
		DGVCell41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell41.ShowButton = False
		Me.ClArticulo.SummaryCell = DGVCell41
		Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClArticulo.SummaryCellStyle.Font = Nothing
		Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClArticulo.ToolTipText = "Código de artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F3               -> Búsqueda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ALT + F3   " & _
			" ->Búsqueda en el historial del cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CTRL +F3  ->Búsqueda en el historial de presupuestos"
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
		Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.SameAsColumn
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
		DGVCell40.DataTable = Nothing
		DGVCell40.DataValue = ""
		DGVCell40.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell40.ShowButton = False
		Me.ClNombreArticulo.SummaryCell = DGVCell40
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
		DgvFieldRelation11.FieldName = "Nombre"
		DgvFieldRelation11.RelatedColumn = Me.ClNombreVariante
		Me.ClVariante.RelatedFields.Add(DgvFieldRelation11)
		Me.ClVariante.RelatedForm = Nothing
		Me.ClVariante.ShowButton = True
		DGVCell39.DataTable = Nothing
		DGVCell39.DataValue = ""
		DGVCell39.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell39.ShowButton = False
		Me.ClVariante.SummaryCell = DGVCell39
		Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClVariante.SummaryCellStyle.Font = Nothing
		Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClVariante.ToolTipText = "Código de la variante de artículo"
		Me.ClVariante.Width = 70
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
		Me.ClAlmacen.DataTable = Me.TLAlmacenes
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
		DgvFieldRelation10.FieldName = "Nombre"
		DgvFieldRelation10.RelatedColumn = Me.ClNombreAlmacen
		Me.ClAlmacen.RelatedFields.Add(DgvFieldRelation10)
		Me.ClAlmacen.RelatedForm = Nothing
		Me.ClAlmacen.ShowButton = True
		DGVCell38.DataTable = Nothing
		DGVCell38.DataValue = ""
		DGVCell38.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell38.ShowButton = False
		Me.ClAlmacen.SummaryCell = DGVCell38
		Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClAlmacen.SummaryCellStyle.Font = Nothing
		Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClAlmacen.ToolTipText = Nothing
		Me.ClAlmacen.Width = 65
		Me.TLAlmacenes.MaxIdLenght = CType(2, Byte)
		Me.TLAlmacenes.QuickMaxRegisters = CType(30, Short)
		Me.TLAlmacenes.TableName = "Almacenes"
		'
		'ClUndMedida
		'
		Me.ClUndMedida.ButtonImage = Nothing
		Me.ClUndMedida.ColumnTitle = "Unidad Medida"
		Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
		Me.ClUndMedida.DataBaseField = "UndMedida"
		Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClUndMedida.DefaultCellStyle.Font = Nothing
		Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ClUndMedida.FillWeight = CType(100, Byte)
		Me.ClUndMedida.IsRequired = True
		Me.ClUndMedida.Name = "ClUndMedida"
		DGVCell37.DataValue = ""
		DGVCell37.ShowButton = False
		Me.ClUndMedida.SummaryCell = DGVCell37
		Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClUndMedida.SummaryCellStyle.Font = Nothing
		Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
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
		DGVCell36.DataTable = Nothing
		DGVCell36.DataValue = ""
		DGVCell36.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell36.ShowButton = False
		Me.ClLote.SummaryCell = DGVCell36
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
		DGVCell35.DataValue = Nothing
		DGVCell35.ShowButton = False
		Me.ClCaducidad.SummaryCell = DGVCell35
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
		DGVCell34.DataTable = Nothing
		DGVCell34.DataValue = ""
		DGVCell34.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVCell34.ShowButton = False
		Me.ClUbicacion.SummaryCell = DGVCell34
		Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClUbicacion.SummaryCellStyle.Font = Nothing
		Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClUbicacion.ToolTipText = "Ubicación de almacén de la cual se extrae el producto"
		Me.ClUbicacion.Width = 80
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
		DGVCell33.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DGVCell33.Decimals = CType(0, Byte)
		DGVCell33.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		DGVCell33.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
		DGVCell33.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DGVCell33.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
		DGVCell33.ShowButton = False
		Me.ClUds.SummaryCell = DGVCell33
		Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClUds.SummaryCellStyle.Font = Nothing
		Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClUds.ToolTipText = "Unidades de venta"

	End Sub

End Class
End Namespace
