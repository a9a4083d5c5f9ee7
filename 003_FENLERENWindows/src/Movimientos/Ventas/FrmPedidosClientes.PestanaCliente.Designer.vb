Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        'LblDtoPp
        '
        Me.LblDtoPp.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDtoPp.Name = "LblDtoPp"
        Me.LblDtoPp.Size = New System.Drawing.Size(74, 15)
        Me.LblDtoPp.TabIndex = 7
        Me.LblDtoPp.Text = "Dto P.P."
        Me.LblDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row14
        '
        Me.Row14.ColumnCount = 7
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.Controls.Add(Me.LblRappel, 0, 0)
        Me.Row14.Controls.Add(Me.TxtRappel, 0, 1)
        Me.Row14.Controls.Add(Me.LblGasFinan, 1, 0)
        Me.Row14.Controls.Add(Me.TxtGasFinan, 1, 1)
        Me.Row14.Controls.Add(Me.LblIRPF, 2, 0)
        Me.Row14.Controls.Add(Me.TxtIRPF, 2, 1)
        Me.Row14.Controls.Add(Me.LblAnticipo, 3, 0)
        Me.Row14.Controls.Add(Me.TxtAnticipo, 3, 1)
        Me.Row14.Controls.Add(Me.TxtDiferenciaAnticipo, 4, 1)
        Me.Row14.Controls.Add(Me.LblDiferenciaAnticipo, 4, 0)
        Me.Row14.Controls.Add(Me.LblAnticipoAlbaranado, 5, 0)
        Me.Row14.Controls.Add(Me.TxtAnticipoAlbaranado, 5, 1)
        Me.Row14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row14.Location = New System.Drawing.Point(3, 132)
        Me.Row14.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row14.Name = "Row14"
        Me.Row14.RowCount = 2
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.Size = New System.Drawing.Size(495, 46)
        Me.Row14.TabIndex = 3
        '
        'LblRappel
        '
        Me.LblRappel.AutoSize = True
        Me.LblRappel.BackColor = System.Drawing.SystemColors.Control
        Me.LblRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRappel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRappel.Location = New System.Drawing.Point(3, 3)
        Me.LblRappel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRappel.Name = "LblRappel"
        Me.LblRappel.Size = New System.Drawing.Size(59, 15)
        Me.LblRappel.TabIndex = 0
        Me.LblRappel.Text = "%Rappel"
        Me.LblRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGasFinan
        '
        Me.LblGasFinan.AutoSize = True
        Me.LblGasFinan.BackColor = System.Drawing.SystemColors.Control
        Me.LblGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGasFinan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGasFinan.Location = New System.Drawing.Point(68, 3)
        Me.LblGasFinan.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblGasFinan.Name = "LblGasFinan"
        Me.LblGasFinan.Size = New System.Drawing.Size(64, 15)
        Me.LblGasFinan.TabIndex = 2
        Me.LblGasFinan.Text = "%Gas Finan"
        Me.LblGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIRPF
        '
        Me.LblIRPF.AutoSize = True
        Me.LblIRPF.BackColor = System.Drawing.SystemColors.Control
        Me.LblIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIRPF.Location = New System.Drawing.Point(138, 3)
        Me.LblIRPF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblIRPF.Name = "LblIRPF"
        Me.LblIRPF.Size = New System.Drawing.Size(59, 15)
        Me.LblIRPF.TabIndex = 4
        Me.LblIRPF.Text = "%IRPF"
        Me.LblIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtIRPF
        '
        Me.TxtIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.DataBaseField = "IRPF"
        Me.TxtIRPF.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtIRPF.Decimals = CType(2, Byte)
        Me.TxtIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.Location = New System.Drawing.Point(138, 21)
        Me.TxtIRPF.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtIRPF.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.Name = "TxtIRPF"
        Me.TxtIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Size = New System.Drawing.Size(59, 20)
        Me.TxtIRPF.TabIndex = 5
        Me.TxtIRPF.Text = "0,00"
        Me.TxtIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtIRPF, "Porcentaje del Impuestro sobre la Renta de las Personas Físicas que se aplica en " & _
        "el pedido")
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblAnticipo
        '
        Me.LblAnticipo.AutoSize = True
        Me.LblAnticipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblAnticipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnticipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAnticipo.Location = New System.Drawing.Point(203, 0)
        Me.LblAnticipo.Name = "LblAnticipo"
        Me.LblAnticipo.Size = New System.Drawing.Size(79, 18)
        Me.LblAnticipo.TabIndex = 6
        Me.LblAnticipo.Text = "Anticipo"
        Me.LblAnticipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAnticipo
        '
        Me.TxtAnticipo.BackColor = System.Drawing.Color.Empty
        Me.TxtAnticipo.DataBaseField = "Anticipo"
        Me.TxtAnticipo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtAnticipo.Decimals = CType(2, Byte)
        Me.TxtAnticipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAnticipo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnticipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAnticipo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtAnticipo.Location = New System.Drawing.Point(203, 21)
        Me.TxtAnticipo.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtAnticipo.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtAnticipo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtAnticipo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtAnticipo.Name = "TxtAnticipo"
        Me.TxtAnticipo.ReadOnly = True
        Me.TxtAnticipo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAnticipo.Size = New System.Drawing.Size(79, 20)
        Me.TxtAnticipo.TabIndex = 7
        Me.TxtAnticipo.TabStop = False
        Me.TxtAnticipo.Text = "0,00"
        Me.TxtAnticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtAnticipo, "Importe que ha sido anticipado por el cliente al realizar el pedido")
        Me.TxtAnticipo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtDiferenciaAnticipo
        '
        Me.TxtDiferenciaAnticipo.BackColor = System.Drawing.Color.Empty
        Me.TxtDiferenciaAnticipo.DataBaseField = ""
        Me.TxtDiferenciaAnticipo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDiferenciaAnticipo.Decimals = CType(2, Byte)
        Me.TxtDiferenciaAnticipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDiferenciaAnticipo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDiferenciaAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiferenciaAnticipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiferenciaAnticipo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDiferenciaAnticipo.Location = New System.Drawing.Point(288, 21)
        Me.TxtDiferenciaAnticipo.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtDiferenciaAnticipo.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtDiferenciaAnticipo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiferenciaAnticipo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtDiferenciaAnticipo.Name = "TxtDiferenciaAnticipo"
        Me.TxtDiferenciaAnticipo.ReadOnly = True
        Me.TxtDiferenciaAnticipo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDiferenciaAnticipo.Size = New System.Drawing.Size(79, 20)
        Me.TxtDiferenciaAnticipo.TabIndex = 9
        Me.TxtDiferenciaAnticipo.TabStop = False
        Me.TxtDiferenciaAnticipo.Text = "0,00"
        Me.TxtDiferenciaAnticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDiferenciaAnticipo, "Importe restante de pago, a pagar con la entrega de la mercancía o su factura.")
        Me.TxtDiferenciaAnticipo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblDiferenciaAnticipo
        '
        Me.LblDiferenciaAnticipo.AutoSize = True
        Me.LblDiferenciaAnticipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblDiferenciaAnticipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDiferenciaAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiferenciaAnticipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDiferenciaAnticipo.Location = New System.Drawing.Point(288, 0)
        Me.LblDiferenciaAnticipo.Name = "LblDiferenciaAnticipo"
        Me.LblDiferenciaAnticipo.Size = New System.Drawing.Size(79, 18)
        Me.LblDiferenciaAnticipo.TabIndex = 8
        Me.LblDiferenciaAnticipo.Text = "Diferencia"
        Me.LblDiferenciaAnticipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAnticipoAlbaranado
        '
        Me.LblAnticipoAlbaranado.AutoSize = True
        Me.LblAnticipoAlbaranado.BackColor = System.Drawing.SystemColors.Control
        Me.LblAnticipoAlbaranado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAnticipoAlbaranado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnticipoAlbaranado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAnticipoAlbaranado.Location = New System.Drawing.Point(373, 0)
        Me.LblAnticipoAlbaranado.Name = "LblAnticipoAlbaranado"
        Me.LblAnticipoAlbaranado.Size = New System.Drawing.Size(79, 18)
        Me.LblAnticipoAlbaranado.TabIndex = 10
        Me.LblAnticipoAlbaranado.Text = "Albaranado"
        Me.LblAnticipoAlbaranado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAnticipoAlbaranado
        '
        Me.TxtAnticipoAlbaranado.BackColor = System.Drawing.Color.Empty
        Me.TxtAnticipoAlbaranado.DataBaseField = "AnticipoAlbaranado"
        Me.TxtAnticipoAlbaranado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtAnticipoAlbaranado.Decimals = CType(2, Byte)
        Me.TxtAnticipoAlbaranado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAnticipoAlbaranado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAnticipoAlbaranado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnticipoAlbaranado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAnticipoAlbaranado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtAnticipoAlbaranado.Location = New System.Drawing.Point(373, 21)
        Me.TxtAnticipoAlbaranado.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtAnticipoAlbaranado.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtAnticipoAlbaranado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtAnticipoAlbaranado.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtAnticipoAlbaranado.Name = "TxtAnticipoAlbaranado"
        Me.TxtAnticipoAlbaranado.ReadOnly = True
        Me.TxtAnticipoAlbaranado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAnticipoAlbaranado.Size = New System.Drawing.Size(79, 20)
        Me.TxtAnticipoAlbaranado.TabIndex = 11
        Me.TxtAnticipoAlbaranado.TabStop = False
        Me.TxtAnticipoAlbaranado.Text = "0,00"
        Me.TxtAnticipoAlbaranado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtAnticipoAlbaranado, "Importe del anticipo que ya ha sido albaranado")
        Me.TxtAnticipoAlbaranado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TbpDatosCliente
        '
        Me.TbpDatosCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosCliente.Controls.Add(Me.Row20)
        Me.TbpDatosCliente.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpDatosCliente.Name = "TbpDatosCliente"
        Me.TbpDatosCliente.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.TbpDatosCliente.Size = New System.Drawing.Size(501, 178)
        Me.TbpDatosCliente.TabIndex = 2
        Me.TbpDatosCliente.Text = "Cliente"
        '
        'Row20
        '
        Me.Row20.ColumnCount = 1
        Me.Row20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.Controls.Add(Me.Row21, 0, 0)
        Me.Row20.Controls.Add(Me.Row22, 0, 1)
        Me.Row20.Controls.Add(Me.Row23, 0, 2)
        Me.Row20.Controls.Add(Me.Row24, 0, 3)
        Me.Row20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row20.Location = New System.Drawing.Point(0, 2)
        Me.Row20.Margin = New System.Windows.Forms.Padding(0)
        Me.Row20.Name = "Row20"
        Me.Row20.RowCount = 4
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.Size = New System.Drawing.Size(501, 176)
        Me.Row20.TabIndex = 1
        '
        'Row21
        '
        Me.Row21.ColumnCount = 3
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.17647!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row21.Controls.Add(Me.LblNombre, 0, 0)
        Me.Row21.Controls.Add(Me.TxtNombre, 0, 1)
        Me.Row21.Controls.Add(Me.LblApellido1, 1, 0)
        Me.Row21.Controls.Add(Me.TxtApellido1, 1, 1)
        Me.Row21.Controls.Add(Me.LblApellido2, 2, 0)
        Me.Row21.Controls.Add(Me.TxtApellido2, 2, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(3, 0)
        Me.Row21.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.Size = New System.Drawing.Size(495, 44)
        Me.Row21.TabIndex = 0
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(197, 16)
        Me.LblNombre.TabIndex = 0
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido1
        '
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(206, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(139, 16)
        Me.LblApellido1.TabIndex = 2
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
        Me.LblApellido2.Location = New System.Drawing.Point(351, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(141, 16)
        Me.LblApellido2.TabIndex = 4
        Me.LblApellido2.Text = "Apellido 2"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row22
        '
        Me.Row22.ColumnCount = 4
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row22.Controls.Add(Me.CmdSearchPobla, 3, 1)
        Me.Row22.Controls.Add(Me.TxtCodPostal, 2, 1)
        Me.Row22.Controls.Add(Me.LblCodPostal, 2, 0)
        Me.Row22.Controls.Add(Me.LblDomicilio, 1, 0)
        Me.Row22.Controls.Add(Me.TxtDomicilio, 1, 1)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(3, 44)
        Me.Row22.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.Size = New System.Drawing.Size(495, 44)
        Me.Row22.TabIndex = 1
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(471, 19)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(22, 22)
        Me.CmdSearchPobla.TabIndex = 6
        Me.CmdSearchPobla.TextBox = Nothing
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(393, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(74, 16)
        Me.LblCodPostal.TabIndex = 4
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(198, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(189, 16)
        Me.LblDomicilio.TabIndex = 2
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblNombreComercial.Size = New System.Drawing.Size(189, 16)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row23
        '
        Me.Row23.ColumnCount = 3
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row23.Controls.Add(Me.CmbPais, 2, 1)
        Me.Row23.Controls.Add(Me.LblPais, 2, 0)
        Me.Row23.Controls.Add(Me.LblPoblacion, 0, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 0, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 1, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 1, 1)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(3, 88)
        Me.Row23.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(495, 44)
        Me.Row23.TabIndex = 2
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(333, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(159, 16)
        Me.LblPais.TabIndex = 4
        Me.LblPais.Text = "Pais"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(159, 16)
        Me.LblPoblacion.TabIndex = 0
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
        Me.LblProvincia.Location = New System.Drawing.Point(168, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(159, 16)
        Me.LblProvincia.TabIndex = 2
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row24
        '
        Me.Row24.ColumnCount = 4
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row24.Controls.Add(Me.LblTipoNif, 2, 0)
        Me.Row24.Controls.Add(Me.CmbTipoNif, 2, 1)
        Me.Row24.Controls.Add(Me.LblNif, 1, 0)
        Me.Row24.Controls.Add(Me.TxtNif, 1, 1)
        Me.Row24.Controls.Add(Me.LblRegimenIva, 3, 0)
        Me.Row24.Controls.Add(Me.CmbRegimenIva, 3, 1)
        Me.Row24.Controls.Add(Me.LblTelefonos, 0, 0)
        Me.Row24.Controls.Add(Me.TxtTelefonos, 0, 1)
        Me.Row24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row24.Location = New System.Drawing.Point(3, 132)
        Me.Row24.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row24.Name = "Row24"
        Me.Row24.RowCount = 2
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row24.Size = New System.Drawing.Size(495, 44)
        Me.Row24.TabIndex = 3
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(250, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(114, 16)
        Me.LblTipoNif.TabIndex = 4
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(130, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(114, 16)
        Me.LblNif.TabIndex = 2
        Me.LblNif.Text = "NIF / DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRegimenIva
        '
        Me.LblRegimenIva.AutoSize = True
        Me.LblRegimenIva.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIva.Location = New System.Drawing.Point(370, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(122, 16)
        Me.LblRegimenIva.TabIndex = 6
        Me.LblRegimenIva.Text = "Regimen IVA"
        Me.LblRegimenIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(3, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(121, 16)
        Me.LblTelefonos.TabIndex = 0
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpTransporte
        '
        Me.TbpTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.TbpTransporte.Controls.Add(Me.Row50)
        Me.TbpTransporte.Location = New System.Drawing.Point(4, 4)
        Me.TbpTransporte.Name = "TbpTransporte"
        Me.TbpTransporte.Size = New System.Drawing.Size(501, 178)
        Me.TbpTransporte.TabIndex = 5
        Me.TbpTransporte.Text = "Datos del Transporte"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 2)
        Me.Row50.Controls.Add(Me.Row54, 0, 3)
        Me.Row50.Controls.Add(Me.Row52, 0, 1)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(0, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 4
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row50.Size = New System.Drawing.Size(501, 178)
        Me.Row50.TabIndex = 1
        '
        'Row53
        '
        Me.Row53.ColumnCount = 1
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.Controls.Add(Me.LblDomicilioEnvio, 0, 0)
        Me.Row53.Controls.Add(Me.TxtDomicilioEnvio, 0, 1)
        Me.Row53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row53.Location = New System.Drawing.Point(3, 88)
        Me.Row53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 2
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(495, 44)
        Me.Row53.TabIndex = 4
        '
        'LblDomicilioEnvio
        '
        Me.LblDomicilioEnvio.AutoSize = True
        Me.LblDomicilioEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilioEnvio.Location = New System.Drawing.Point(3, 0)
        Me.LblDomicilioEnvio.Name = "LblDomicilioEnvio"
        Me.LblDomicilioEnvio.Size = New System.Drawing.Size(489, 18)
        Me.LblDomicilioEnvio.TabIndex = 0
        Me.LblDomicilioEnvio.Text = "Domicilio de envío"
        Me.LblDomicilioEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row54
        '
        Me.Row54.ColumnCount = 5
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row54.Controls.Add(Me.CmdSearchPoblacionEnvio, 1, 1)
        Me.Row54.Controls.Add(Me.LblCodPostalEnvio, 0, 0)
        Me.Row54.Controls.Add(Me.TxtCodPostalEnvio, 0, 1)
        Me.Row54.Controls.Add(Me.CmbPoblacionEnvio, 2, 1)
        Me.Row54.Controls.Add(Me.CmbProvinciaEnvio, 3, 1)
        Me.Row54.Controls.Add(Me.CmbPaisEnvio, 4, 1)
        Me.Row54.Controls.Add(Me.LblPoblacionEnvio, 2, 0)
        Me.Row54.Controls.Add(Me.LblProvinciaEnvio, 3, 0)
        Me.Row54.Controls.Add(Me.LblPaisEnvio, 4, 0)
        Me.Row54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row54.Location = New System.Drawing.Point(3, 132)
        Me.Row54.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row54.Name = "Row54"
        Me.Row54.RowCount = 2
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row54.Size = New System.Drawing.Size(495, 46)
        Me.Row54.TabIndex = 5
        '
        'CmdSearchPoblacionEnvio
        '
        Me.CmdSearchPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPoblacionEnvio.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPoblacionEnvio.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchPoblacionEnvio.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPoblacionEnvio.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdSearchPoblacionEnvio.Name = "CmdSearchPoblacionEnvio"
        Me.CmdSearchPoblacionEnvio.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchPoblacionEnvio.TabIndex = 2
        Me.CmdSearchPoblacionEnvio.TextBox = Nothing
        '
        'LblCodPostalEnvio
        '
        Me.LblCodPostalEnvio.AutoSize = True
        Me.LblCodPostalEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostalEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostalEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostalEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostalEnvio.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostalEnvio.Name = "LblCodPostalEnvio"
        Me.LblCodPostalEnvio.Size = New System.Drawing.Size(74, 18)
        Me.LblCodPostalEnvio.TabIndex = 0
        Me.LblCodPostalEnvio.Text = "Cod Postal"
        Me.LblCodPostalEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacionEnvio
        '
        Me.LblPoblacionEnvio.AutoSize = True
        Me.LblPoblacionEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacionEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacionEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacionEnvio.Location = New System.Drawing.Point(107, 0)
        Me.LblPoblacionEnvio.Name = "LblPoblacionEnvio"
        Me.LblPoblacionEnvio.Size = New System.Drawing.Size(150, 18)
        Me.LblPoblacionEnvio.TabIndex = 3
        Me.LblPoblacionEnvio.Text = "Población"
        Me.LblPoblacionEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvinciaEnvio
        '
        Me.LblProvinciaEnvio.AutoSize = True
        Me.LblProvinciaEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvinciaEnvio.Location = New System.Drawing.Point(263, 0)
        Me.LblProvinciaEnvio.Name = "LblProvinciaEnvio"
        Me.LblProvinciaEnvio.Size = New System.Drawing.Size(111, 18)
        Me.LblProvinciaEnvio.TabIndex = 5
        Me.LblProvinciaEnvio.Text = "Provincia"
        Me.LblProvinciaEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPaisEnvio
        '
        Me.LblPaisEnvio.AutoSize = True
        Me.LblPaisEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaisEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaisEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaisEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaisEnvio.Location = New System.Drawing.Point(380, 0)
        Me.LblPaisEnvio.Name = "LblPaisEnvio"
        Me.LblPaisEnvio.Size = New System.Drawing.Size(112, 18)
        Me.LblPaisEnvio.TabIndex = 7
        Me.LblPaisEnvio.Text = "País"
        Me.LblPaisEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row52
        '
        Me.Row52.ColumnCount = 5
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.Row52.Controls.Add(Me.LblTipoPortes, 1, 0)
        Me.Row52.Controls.Add(Me.CmbTipoPortes, 1, 1)
        Me.Row52.Controls.Add(Me.LblIvaPortes, 0, 0)
        Me.Row52.Controls.Add(Me.CmbIvaPortes, 0, 1)
        Me.Row52.Controls.Add(Me.LblPortes, 2, 0)
        Me.Row52.Controls.Add(Me.TxtPortes, 2, 1)
        Me.Row52.Controls.Add(Me.LblPaquetes, 3, 0)
        Me.Row52.Controls.Add(Me.TxtPaquetes, 3, 1)
        Me.Row52.Controls.Add(Me.LblPeso, 4, 0)
        Me.Row52.Controls.Add(Me.TxtPeso, 4, 1)
        Me.Row52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row52.Location = New System.Drawing.Point(3, 44)
        Me.Row52.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row52.Name = "Row52"
        Me.Row52.RowCount = 2
        Me.Row52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row52.Size = New System.Drawing.Size(495, 44)
        Me.Row52.TabIndex = 2
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(134, 3)
        Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(125, 15)
        Me.LblTipoPortes.TabIndex = 2
        Me.LblTipoPortes.Text = "Tipo Portes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.Fixed
        Me.CmbTipoPortes.DataBaseField = "TipoPortes"
        Me.CmbTipoPortes.DataBaseValue = CType(-1, Object)
        Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPortes.FormattingEnabled = True
        Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
        Me.CmbTipoPortes.Location = New System.Drawing.Point(134, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(125, 21)
        Me.CmbTipoPortes.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Indica como se cobrarán los Portes al Cliente")
        '
        'LblIvaPortes
        '
        Me.LblIvaPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblIvaPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIvaPortes.Location = New System.Drawing.Point(3, 3)
        Me.LblIvaPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblIvaPortes.Name = "LblIvaPortes"
        Me.LblIvaPortes.Size = New System.Drawing.Size(125, 15)
        Me.LblIvaPortes.TabIndex = 0
        Me.LblIvaPortes.Text = "Tipo IVA Portes"
        Me.LblIvaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbIvaPortes
        '
        Me.CmbIvaPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbIvaPortes.ContentType = Pribeza.WinForms.DbContentType.DbSearch
        Me.CmbIvaPortes.DataBaseField = "IvaPortes"
        Me.CmbIvaPortes.DataBaseValue = Nothing
        Me.CmbIvaPortes.Dock = System.Windows.Forms.DockStyle.Fill
        End Sub

End Class
End Namespace
