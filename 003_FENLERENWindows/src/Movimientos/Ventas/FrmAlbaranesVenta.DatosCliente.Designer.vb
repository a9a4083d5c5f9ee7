Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart4()
        Me.MainToolTip.SetToolTip(Me.TxtIRPF, "Porcentaje de Impuesto de la Renta sobre las Personas Físicas.")
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtPuntos
        '
        Me.TxtPuntos.BackColor = System.Drawing.Color.Empty
        Me.TxtPuntos.DataBaseField = "Puntos"
        Me.TxtPuntos.DataBaseValue = CType(0, Decimal)
        Me.TxtPuntos.Decimals = CType(0, Byte)
        Me.TxtPuntos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuntos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntos.Location = New System.Drawing.Point(123, 21)
        Me.TxtPuntos.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPuntos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPuntos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPuntos.Name = "TxtPuntos"
        Me.TxtPuntos.ReadOnly = True
        Me.TxtPuntos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPuntos.Size = New System.Drawing.Size(54, 20)
        Me.TxtPuntos.TabIndex = 5
        Me.TxtPuntos.TabStop = False
        Me.TxtPuntos.Text = "0"
        Me.TxtPuntos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPuntos, "Indica la cantidad de puntos de fidelización obtenida en la venta")
        Me.TxtPuntos.Value = 0
        '
        'LblGasFinan
        '
        Me.LblGasFinan.AutoSize = True
        Me.LblGasFinan.BackColor = System.Drawing.SystemColors.Control
        Me.LblGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGasFinan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGasFinan.Location = New System.Drawing.Point(3, 3)
        Me.LblGasFinan.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblGasFinan.Name = "LblGasFinan"
        Me.LblGasFinan.Size = New System.Drawing.Size(54, 15)
        Me.LblGasFinan.TabIndex = 0
        Me.LblGasFinan.Text = "%G Finan"
        Me.LblGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPuntos
        '
        Me.LblPuntos.AutoSize = True
        Me.LblPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntos.Location = New System.Drawing.Point(123, 3)
        Me.LblPuntos.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPuntos.Name = "LblPuntos"
        Me.LblPuntos.Size = New System.Drawing.Size(54, 15)
        Me.LblPuntos.TabIndex = 4
        Me.LblPuntos.Text = "Puntos"
        Me.LblPuntos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(63, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "%IRPF"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAnticipo
        '
        Me.LblAnticipo.AutoSize = True
        Me.LblAnticipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblAnticipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnticipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAnticipo.Location = New System.Drawing.Point(262, 0)
        Me.LblAnticipo.Name = "LblAnticipo"
        Me.LblAnticipo.Size = New System.Drawing.Size(73, 18)
        Me.LblAnticipo.TabIndex = 8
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
        Me.TxtAnticipo.Location = New System.Drawing.Point(262, 21)
        Me.TxtAnticipo.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtAnticipo.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtAnticipo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtAnticipo.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtAnticipo.Name = "TxtAnticipo"
        Me.TxtAnticipo.ReadOnly = True
        Me.TxtAnticipo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAnticipo.Size = New System.Drawing.Size(73, 20)
        Me.TxtAnticipo.TabIndex = 9
        Me.TxtAnticipo.TabStop = False
        Me.TxtAnticipo.Text = "0,00"
        Me.TxtAnticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtAnticipo, "Anticipo de pago realizado sobre el albarán")
        Me.TxtAnticipo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtPendiente
        '
        Me.TxtPendiente.BackColor = System.Drawing.Color.Empty
        Me.TxtPendiente.DataBaseField = ""
        Me.TxtPendiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPendiente.Decimals = CType(2, Byte)
        Me.TxtPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPendiente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPendiente.Location = New System.Drawing.Point(420, 21)
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        Me.TxtPendiente.Size = New System.Drawing.Size(75, 20)
        Me.TxtPendiente.TabIndex = 13
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendiente.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtPendiente, "Importe del albarán que continúa pendiente de pago")
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(420, 0)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(75, 18)
        Me.LblPendiente.TabIndex = 12
        Me.LblPendiente.Text = "Pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPagado
        '
        Me.TxtPagado.BackColor = System.Drawing.Color.Empty
        Me.TxtPagado.DataBaseField = "Pagado"
        Me.TxtPagado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPagado.Decimals = CType(2, Byte)
        Me.TxtPagado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPagado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPagado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPagado.Location = New System.Drawing.Point(341, 21)
        Me.TxtPagado.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagado.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPagado.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPagado.Name = "TxtPagado"
        Me.TxtPagado.ReadOnly = True
        Me.TxtPagado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPagado.Size = New System.Drawing.Size(73, 20)
        Me.TxtPagado.TabIndex = 11
        Me.TxtPagado.TabStop = False
        Me.TxtPagado.Text = "0,00"
        Me.TxtPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPagado, "Importe total del albarán que ya ha sido pagado")
        Me.TxtPagado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPagado
        '
        Me.LblPagado.AutoSize = True
        Me.LblPagado.BackColor = System.Drawing.SystemColors.Control
        Me.LblPagado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPagado.Location = New System.Drawing.Point(341, 0)
        Me.LblPagado.Name = "LblPagado"
        Me.LblPagado.Size = New System.Drawing.Size(73, 18)
        Me.LblPagado.TabIndex = 10
        Me.LblPagado.Text = "Pagado"
        Me.LblPagado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPagoPedido
        '
        Me.TxtPagoPedido.BackColor = System.Drawing.Color.Empty
        Me.TxtPagoPedido.DataBaseField = "AnticipoPedido"
        Me.TxtPagoPedido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPagoPedido.Decimals = CType(2, Byte)
        Me.TxtPagoPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPagoPedido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPagoPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPagoPedido.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPagoPedido.Location = New System.Drawing.Point(183, 21)
        Me.TxtPagoPedido.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagoPedido.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagoPedido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPagoPedido.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPagoPedido.Name = "TxtPagoPedido"
        Me.TxtPagoPedido.ReadOnly = True
        Me.TxtPagoPedido.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPagoPedido.Size = New System.Drawing.Size(73, 20)
        Me.TxtPagoPedido.TabIndex = 7
        Me.TxtPagoPedido.TabStop = False
        Me.TxtPagoPedido.Text = "0,00"
        Me.TxtPagoPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPagoPedido, "Indica el importe del albarán que ha sido pagabo sobre el pedido")
        Me.TxtPagoPedido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPagoPedido
        '
        Me.LblPagoPedido.AutoSize = True
        Me.LblPagoPedido.BackColor = System.Drawing.SystemColors.Control
        Me.LblPagoPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagoPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPagoPedido.Location = New System.Drawing.Point(183, 0)
        Me.LblPagoPedido.Name = "LblPagoPedido"
        Me.LblPagoPedido.Size = New System.Drawing.Size(73, 18)
        Me.LblPagoPedido.TabIndex = 6
        Me.LblPagoPedido.Text = "Pago Pedido"
        Me.LblPagoPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpDatosCliente
        '
        Me.TbpDatosCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosCliente.Controls.Add(Me.Row20)
        Me.TbpDatosCliente.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpDatosCliente.Name = "TbpDatosCliente"
        Me.TbpDatosCliente.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.TbpDatosCliente.Size = New System.Drawing.Size(504, 178)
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
        Me.Row20.Size = New System.Drawing.Size(504, 176)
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
        Me.Row21.Size = New System.Drawing.Size(498, 44)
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
        Me.LblNombre.Size = New System.Drawing.Size(199, 16)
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
        Me.LblApellido1.Location = New System.Drawing.Point(208, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(140, 16)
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
        Me.LblApellido2.Location = New System.Drawing.Point(354, 0)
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
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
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
        Me.Row22.Size = New System.Drawing.Size(498, 44)
        Me.Row22.TabIndex = 1
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(475, 18)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 2, 3, 5)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(20, 21)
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
        Me.LblCodPostal.Location = New System.Drawing.Point(397, 0)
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
        Me.LblDomicilio.Location = New System.Drawing.Point(200, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(191, 16)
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
        Me.LblNombreComercial.Size = New System.Drawing.Size(191, 16)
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
        Me.Row23.Controls.Add(Me.LblPoblacion, 0, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 0, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 1, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 1, 1)
        Me.Row23.Controls.Add(Me.LblPais, 2, 0)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(3, 88)
        Me.Row23.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(498, 44)
        Me.Row23.TabIndex = 2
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
        Me.LblPoblacion.Size = New System.Drawing.Size(160, 16)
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
        Me.LblProvincia.Location = New System.Drawing.Point(169, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(160, 16)
        Me.LblProvincia.TabIndex = 2
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(335, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(160, 16)
        Me.LblPais.TabIndex = 4
        Me.LblPais.Text = "Pais"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Row24.Controls.Add(Me.TxtTelefonos, 0, 1)
        Me.Row24.Controls.Add(Me.LblTelefonos, 0, 0)
        Me.Row24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row24.Location = New System.Drawing.Point(3, 132)
        Me.Row24.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row24.Name = "Row24"
        Me.Row24.RowCount = 2
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row24.Size = New System.Drawing.Size(498, 44)
        Me.Row24.TabIndex = 3
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(252, 0)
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
        Me.LblNif.Location = New System.Drawing.Point(132, 0)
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
        Me.LblRegimenIva.Location = New System.Drawing.Point(372, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(123, 16)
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
        Me.LblTelefonos.Size = New System.Drawing.Size(123, 16)
        Me.LblTelefonos.TabIndex = 0
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpTransporte
        '
        Me.TbpTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.TbpTransporte.Controls.Add(Me.Row50)
        Me.TbpTransporte.Location = New System.Drawing.Point(4, 4)
        Me.TbpTransporte.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpTransporte.Name = "TbpTransporte"
        Me.TbpTransporte.Size = New System.Drawing.Size(504, 178)
        Me.TbpTransporte.TabIndex = 5
        Me.TbpTransporte.Text = "Transporte y envío"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 2)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Controls.Add(Me.Row52, 0, 1)
        Me.Row50.Controls.Add(Me.Row54, 0, 3)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(0, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 4
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Size = New System.Drawing.Size(504, 178)
        Me.Row50.TabIndex = 0
        '
        'Row53
        '
        Me.Row53.ColumnCount = 5
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.Row53.Controls.Add(Me.LblTipoPortes, 0, 0)
        Me.Row53.Controls.Add(Me.CmbTipoPortes, 0, 1)
        Me.Row53.Controls.Add(Me.LblPortes, 1, 0)
        Me.Row53.Controls.Add(Me.TxtPortes, 1, 1)
        Me.Row53.Controls.Add(Me.LblPaquetes, 2, 0)
        Me.Row53.Controls.Add(Me.TxtPaquetes, 2, 1)
        Me.Row53.Controls.Add(Me.LblPeso, 3, 0)
        Me.Row53.Controls.Add(Me.TxtPeso, 3, 1)
        Me.Row53.Controls.Add(Me.LblDomicilioEnvio, 4, 0)
        Me.Row53.Controls.Add(Me.TxtDomicilioEnvio, 4, 1)
        Me.Row53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row53.Location = New System.Drawing.Point(3, 88)
        Me.Row53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 2
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(498, 44)
        Me.Row53.TabIndex = 2
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(3, 3)
        Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(81, 15)
        Me.LblTipoPortes.TabIndex = 0
        Me.LblTipoPortes.Text = "Tipo Portes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.List
        Me.CmbTipoPortes.DataBaseField = "TipoPortes"
        Me.CmbTipoPortes.DataBaseValue = -1
        Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPortes.FormattingEnabled = True
        Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
        Me.CmbTipoPortes.Location = New System.Drawing.Point(3, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(81, 21)
        Me.CmbTipoPortes.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Indica como se cobrarán los Portes al Cliente")
        '
        'LblPortes
        '
        Me.LblPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortes.Location = New System.Drawing.Point(90, 3)
        Me.LblPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPortes.Name = "LblPortes"
        Me.LblPortes.Size = New System.Drawing.Size(64, 15)
        Me.LblPortes.TabIndex = 2
        Me.LblPortes.Text = "Importe"
        Me.LblPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPortes
        '
        Me.TxtPortes.BackColor = System.Drawing.Color.Empty
        Me.TxtPortes.DataBaseField = "Portes"
        Me.TxtPortes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPortes.Decimals = CType(2, Byte)
        Me.TxtPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPortes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPortes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPortes.Location = New System.Drawing.Point(90, 21)
        Me.TxtPortes.MaxLength = 10
        Me.TxtPortes.MaxRecommendedValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.TxtPortes.Maxvalue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.TxtPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.Name = "TxtPortes"
        Me.TxtPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Size = New System.Drawing.Size(64, 20)
        Me.TxtPortes.TabIndex = 3
        Me.TxtPortes.Text = "0,00"
        Me.TxtPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPortes, "Indica el Importe de Portes que se cargarán en el Albarán")
        Me.TxtPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPaquetes
        '
        Me.LblPaquetes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaquetes.Location = New System.Drawing.Point(160, 3)
        Me.LblPaquetes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPaquetes.Name = "LblPaquetes"
        Me.LblPaquetes.Size = New System.Drawing.Size(59, 15)
        Me.LblPaquetes.TabIndex = 4
        Me.LblPaquetes.Text = "Paquetes"
        Me.LblPaquetes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPaquetes
        '
        Me.TxtPaquetes.BackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.DataBaseField = "Paquetes"
        Me.TxtPaquetes.DataBaseValue = CType(0, Decimal)
        Me.TxtPaquetes.Decimals = CType(0, Byte)
        Me.TxtPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPaquetes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.Location = New System.Drawing.Point(160, 21)
        Me.TxtPaquetes.MaxLength = 3
        Me.TxtPaquetes.MaxRecommendedValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtPaquetes.Maxvalue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtPaquetes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.Name = "TxtPaquetes"
        Me.TxtPaquetes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Size = New System.Drawing.Size(59, 20)
        Me.TxtPaquetes.TabIndex = 5
        Me.TxtPaquetes.Text = "0"
        Me.TxtPaquetes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPaquetes.Value = 0
        '
        'LblPeso
        '
        Me.LblPeso.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeso.Location = New System.Drawing.Point(225, 3)
        Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeso.Name = "LblPeso"
        Me.LblPeso.Size = New System.Drawing.Size(64, 15)
        Me.LblPeso.TabIndex = 6
        Me.LblPeso.Text = "Peso"
        Me.LblPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPeso
        '
        Me.TxtPeso.BackColor = System.Drawing.Color.Empty
        Me.TxtPeso.DataBaseField = "Peso"
        Me.TxtPeso.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtPeso.Decimals = CType(3, Byte)
        Me.TxtPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPeso.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPeso.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPeso.Location = New System.Drawing.Point(225, 21)
        Me.TxtPeso.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Size = New System.Drawing.Size(64, 20)
        Me.TxtPeso.TabIndex = 7
        Me.TxtPeso.TabStop = False
        Me.TxtPeso.Text = "0,000"
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPeso.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'LblDomicilioEnvio
        '
        Me.LblDomicilioEnvio.AutoSize = True
        Me.LblDomicilioEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilioEnvio.Location = New System.Drawing.Point(295, 0)
        Me.LblDomicilioEnvio.Name = "LblDomicilioEnvio"
        Me.LblDomicilioEnvio.Size = New System.Drawing.Size(200, 18)
        Me.LblDomicilioEnvio.TabIndex = 8
        Me.LblDomicilioEnvio.Text = "Domicilio de envío"
        Me.LblDomicilioEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row51
        '
        Me.Row51.ColumnCount = 4
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row51.Controls.Add(Me.CmdSearchTransporte, 1, 1)
        Me.Row51.Controls.Add(Me.LblTransportista, 0, 0)
        Me.Row51.Controls.Add(Me.TxtTransportista, 0, 1)
        Me.Row51.Controls.Add(Me.TxtNombreTransporte, 2, 1)
        Me.Row51.Controls.Add(Me.LblNombreTransporte, 2, 0)
        Me.Row51.Controls.Add(Me.TxtTelfTransporte, 3, 1)
        Me.Row51.Controls.Add(Me.LblTelfTransporte, 3, 0)
        Me.Row51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row51.Location = New System.Drawing.Point(3, 0)
        Me.Row51.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row51.Name = "Row51"
        Me.Row51.RowCount = 2
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    End Sub

End Class
End Namespace
