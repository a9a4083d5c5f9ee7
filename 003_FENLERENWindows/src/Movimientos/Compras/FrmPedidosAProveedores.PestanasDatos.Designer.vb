Namespace Movimientos.Compras
Partial Class FrmPedidosAProveedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidosAProveedores))
        Me.Row10.Size = New System.Drawing.Size(523, 178)
        Me.Row10.TabIndex = 0
        '
        'Row11
        '
        Me.Row11.ColumnCount = 3
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row11.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row11.Controls.Add(Me.TxtAlmacen, 0, 1)
        Me.Row11.Controls.Add(Me.CmdBuscaAlmacen, 1, 1)
        Me.Row11.Controls.Add(Me.LblAlmacenNombre, 2, 0)
        Me.Row11.Controls.Add(Me.TxtAlmacenNombre, 2, 1)
        Me.Row11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row11.Location = New System.Drawing.Point(3, 0)
        Me.Row11.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row11.Name = "Row11"
        Me.Row11.RowCount = 2
        Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row11.Size = New System.Drawing.Size(517, 44)
        Me.Row11.TabIndex = 0
        '
        'LblAlmacen
        '
        Me.LblAlmacen.AutoSize = True
        Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacen.Location = New System.Drawing.Point(3, 3)
        Me.LblAlmacen.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblAlmacen.Name = "LblAlmacen"
        Me.LblAlmacen.Size = New System.Drawing.Size(64, 15)
        Me.LblAlmacen.TabIndex = 0
        Me.LblAlmacen.Text = "Almacen"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaAlmacen
        '
        Me.CmdBuscaAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaAlmacen.Image = CType(resources.GetObject("CmdBuscaAlmacen.Image"), System.Drawing.Image)
        Me.CmdBuscaAlmacen.Location = New System.Drawing.Point(71, 21)
        Me.CmdBuscaAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaAlmacen.Name = "CmdBuscaAlmacen"
        Me.CmdBuscaAlmacen.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaAlmacen.TabIndex = 2
        Me.CmdBuscaAlmacen.TextBox = Me.TxtAlmacen
        Me.MainToolTip.SetToolTip(Me.CmdBuscaAlmacen, "Seleccione el Código del Almacén")
        '
        'LblAlmacenNombre
        '
        Me.LblAlmacenNombre.AutoSize = True
        Me.LblAlmacenNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacenNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacenNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacenNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacenNombre.Location = New System.Drawing.Point(97, 3)
        Me.LblAlmacenNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblAlmacenNombre.Name = "LblAlmacenNombre"
        Me.LblAlmacenNombre.Size = New System.Drawing.Size(417, 15)
        Me.LblAlmacenNombre.TabIndex = 3
        Me.LblAlmacenNombre.Text = "Descripción"
        Me.LblAlmacenNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row12
        '
        Me.Row12.ColumnCount = 6
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row12.Controls.Add(Me.LblFPago, 0, 0)
        Me.Row12.Controls.Add(Me.TxtFPago, 0, 1)
        Me.Row12.Controls.Add(Me.CmdBuscaFPago, 1, 1)
        Me.Row12.Controls.Add(Me.LblFPagoNombre, 2, 0)
        Me.Row12.Controls.Add(Me.LblVto1, 3, 0)
        Me.Row12.Controls.Add(Me.TxtVto1, 3, 1)
        Me.Row12.Controls.Add(Me.TxtFPagoNombre, 2, 1)
        Me.Row12.Controls.Add(Me.LblVto2, 4, 0)
        Me.Row12.Controls.Add(Me.TxtVto2, 4, 1)
        Me.Row12.Controls.Add(Me.LblVto3, 5, 0)
        Me.Row12.Controls.Add(Me.TxtVto3, 5, 1)
        Me.Row12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row12.Location = New System.Drawing.Point(3, 44)
        Me.Row12.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row12.Name = "Row12"
        Me.Row12.RowCount = 2
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row12.Size = New System.Drawing.Size(517, 44)
        Me.Row12.TabIndex = 1
        '
        'LblFPago
        '
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPago.Location = New System.Drawing.Point(3, 3)
        Me.LblFPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFPago.Name = "LblFPago"
        Me.LblFPago.Size = New System.Drawing.Size(64, 15)
        Me.LblFPago.TabIndex = 0
        Me.LblFPago.Text = "F.Pago"
        Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaFPago
        '
        Me.CmdBuscaFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaFPago.Image = CType(resources.GetObject("CmdBuscaFPago.Image"), System.Drawing.Image)
        Me.CmdBuscaFPago.Location = New System.Drawing.Point(71, 21)
        Me.CmdBuscaFPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaFPago.Name = "CmdBuscaFPago"
        Me.CmdBuscaFPago.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaFPago.TabIndex = 2
        Me.CmdBuscaFPago.TextBox = Me.TxtFPago
        Me.MainToolTip.SetToolTip(Me.CmdBuscaFPago, "Seleccione el Código de la Forma de Pago")
        '
        'LblFPagoNombre
        '
        Me.LblFPagoNombre.AutoSize = True
        Me.LblFPagoNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPagoNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPagoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPagoNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPagoNombre.Location = New System.Drawing.Point(97, 3)
        Me.LblFPagoNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFPagoNombre.Name = "LblFPagoNombre"
        Me.LblFPagoNombre.Size = New System.Drawing.Size(252, 15)
        Me.LblFPagoNombre.TabIndex = 3
        Me.LblFPagoNombre.Text = "Descripción"
        Me.LblFPagoNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVto1
        '
        Me.LblVto1.AutoSize = True
        Me.LblVto1.BackColor = System.Drawing.SystemColors.Control
        Me.LblVto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVto1.Location = New System.Drawing.Point(355, 3)
        Me.LblVto1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVto1.Name = "LblVto1"
        Me.LblVto1.Size = New System.Drawing.Size(49, 15)
        Me.LblVto1.TabIndex = 5
        Me.LblVto1.Text = "Vto 1"
        Me.LblVto1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVto2
        '
        Me.LblVto2.AutoSize = True
        Me.LblVto2.BackColor = System.Drawing.SystemColors.Control
        Me.LblVto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVto2.Location = New System.Drawing.Point(410, 3)
        Me.LblVto2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVto2.Name = "LblVto2"
        Me.LblVto2.Size = New System.Drawing.Size(49, 15)
        Me.LblVto2.TabIndex = 7
        Me.LblVto2.Text = "Vto 2"
        Me.LblVto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVto3
        '
        Me.LblVto3.AutoSize = True
        Me.LblVto3.BackColor = System.Drawing.SystemColors.Control
        Me.LblVto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVto3.Location = New System.Drawing.Point(465, 3)
        Me.LblVto3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVto3.Name = "LblVto3"
        Me.LblVto3.Size = New System.Drawing.Size(49, 15)
        Me.LblVto3.TabIndex = 9
        Me.LblVto3.Text = "Vto 3"
        Me.LblVto3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row13
        '
        Me.Row13.ColumnCount = 5
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row13.Controls.Add(Me.LblTarifa, 0, 0)
        Me.Row13.Controls.Add(Me.TxtTarifa, 0, 1)
        Me.Row13.Controls.Add(Me.CmdBuscaTarifa, 1, 1)
        Me.Row13.Controls.Add(Me.LblNombreTarifa, 2, 0)
        Me.Row13.Controls.Add(Me.TxtNombreTarifa, 2, 1)
        Me.Row13.Controls.Add(Me.LblDtoGral, 3, 0)
        Me.Row13.Controls.Add(Me.TxtDtoGral, 3, 1)
        Me.Row13.Controls.Add(Me.TxtDtoPp, 4, 1)
        Me.Row13.Controls.Add(Me.LblDtoPp, 4, 0)
        Me.Row13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row13.Location = New System.Drawing.Point(3, 88)
        Me.Row13.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row13.Name = "Row13"
        Me.Row13.RowCount = 2
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row13.Size = New System.Drawing.Size(517, 44)
        Me.Row13.TabIndex = 2
        '
        'LblTarifa
        '
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(3, 3)
        Me.LblTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(64, 15)
        Me.LblTarifa.TabIndex = 0
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaTarifa
        '
        Me.CmdBuscaTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaTarifa.Image = CType(resources.GetObject("CmdBuscaTarifa.Image"), System.Drawing.Image)
        Me.CmdBuscaTarifa.Location = New System.Drawing.Point(71, 21)
        Me.CmdBuscaTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaTarifa.Name = "CmdBuscaTarifa"
        Me.CmdBuscaTarifa.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaTarifa.TabIndex = 2
        Me.CmdBuscaTarifa.TextBox = Me.TxtTarifa
        Me.MainToolTip.SetToolTip(Me.CmdBuscaTarifa, "Seleccione el Código de Tarifa")
        '
        'LblNombreTarifa
        '
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(97, 3)
        Me.LblNombreTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(257, 15)
        Me.LblNombreTarifa.TabIndex = 3
        Me.LblNombreTarifa.Text = "Descripción"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDtoGral
        '
        Me.LblDtoGral.AutoSize = True
        Me.LblDtoGral.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoGral.Location = New System.Drawing.Point(360, 3)
        Me.LblDtoGral.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDtoGral.Name = "LblDtoGral"
        Me.LblDtoGral.Size = New System.Drawing.Size(74, 15)
        Me.LblDtoGral.TabIndex = 5
        Me.LblDtoGral.Text = "Dto Gral."
        Me.LblDtoGral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDtoPp
        '
        Me.LblDtoPp.AutoSize = True
        Me.LblDtoPp.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoPp.Location = New System.Drawing.Point(440, 3)
        Me.LblDtoPp.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDtoPp.Name = "LblDtoPp"
        Me.LblDtoPp.Size = New System.Drawing.Size(74, 15)
        Me.LblDtoPp.TabIndex = 7
        Me.LblDtoPp.Text = "Dto P.P."
        Me.LblDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row14
        '
        Me.Row14.ColumnCount = 4
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row14.Controls.Add(Me.LblRappel, 0, 0)
        Me.Row14.Controls.Add(Me.TxtRappel, 0, 1)
        Me.Row14.Controls.Add(Me.LblGasFinan, 1, 0)
        Me.Row14.Controls.Add(Me.TxtGasFinan, 1, 1)
        Me.Row14.Controls.Add(Me.LblIRPF, 2, 0)
        Me.Row14.Controls.Add(Me.TxtIRPF, 2, 1)
        Me.Row14.Controls.Add(Me.LblEstado, 3, 0)
        Me.Row14.Controls.Add(Me.CmbEstado, 3, 1)
        Me.Row14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row14.Location = New System.Drawing.Point(3, 132)
        Me.Row14.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row14.Name = "Row14"
        Me.Row14.RowCount = 2
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.Size = New System.Drawing.Size(517, 46)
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
        Me.LblRappel.Size = New System.Drawing.Size(74, 15)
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
        Me.LblGasFinan.Location = New System.Drawing.Point(83, 3)
        Me.LblGasFinan.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblGasFinan.Name = "LblGasFinan"
        Me.LblGasFinan.Size = New System.Drawing.Size(74, 15)
        Me.LblGasFinan.TabIndex = 2
        Me.LblGasFinan.Text = "%Gas. Finan"
        Me.LblGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIRPF
        '
        Me.LblIRPF.AutoSize = True
        Me.LblIRPF.BackColor = System.Drawing.SystemColors.Control
        Me.LblIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIRPF.Location = New System.Drawing.Point(163, 3)
        Me.LblIRPF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblIRPF.Name = "LblIRPF"
        Me.LblIRPF.Size = New System.Drawing.Size(74, 15)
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
        Me.TxtIRPF.Location = New System.Drawing.Point(163, 21)
        Me.TxtIRPF.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtIRPF.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.Name = "TxtIRPF"
        Me.TxtIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Size = New System.Drawing.Size(74, 20)
        Me.TxtIRPF.TabIndex = 5
        Me.TxtIRPF.Text = "0,00"
        Me.TxtIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtIRPF, "Porcentaje del IRPF correspondiente")
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.BackColor = System.Drawing.SystemColors.Control
        Me.LblEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEstado.Location = New System.Drawing.Point(243, 0)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(271, 18)
        Me.LblEstado.TabIndex = 6
        Me.LblEstado.Text = "Estado Pedido"
        Me.LblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbEstado
        '
        Me.CmbEstado.BackColor = System.Drawing.Color.Empty
        Me.CmbEstado.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbEstado.DataBaseField = "Estado"
        Me.CmbEstado.DataBaseValue = -1
        Me.CmbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbEstado.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstado.Enabled = False
        Me.CmbEstado.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEstado.FormattingEnabled = True
        Me.CmbEstado.Items.AddRange(New Object() {"Pendiente", "Parcial", "Finalizado"})
        Me.CmbEstado.Location = New System.Drawing.Point(243, 21)
        Me.CmbEstado.Name = "CmbEstado"
        Me.CmbEstado.RelatedForm = Nothing
        Me.CmbEstado.Size = New System.Drawing.Size(271, 21)
        Me.CmbEstado.TabIndex = 7
        Me.CmbEstado.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbEstado, "Estado del Pedido")
        '
        'TbpDatosProveedor
        '
        Me.TbpDatosProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosProveedor.Controls.Add(Me.Row20)
        Me.TbpDatosProveedor.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosProveedor.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpDatosProveedor.Name = "TbpDatosProveedor"
        Me.TbpDatosProveedor.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.TbpDatosProveedor.Size = New System.Drawing.Size(523, 178)
        Me.TbpDatosProveedor.TabIndex = 2
        Me.TbpDatosProveedor.Text = "Proveedor"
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
        Me.Row20.Size = New System.Drawing.Size(523, 176)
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
        Me.Row21.Size = New System.Drawing.Size(517, 44)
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
        Me.LblNombre.Size = New System.Drawing.Size(206, 16)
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
        Me.LblApellido1.Location = New System.Drawing.Point(215, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(146, 16)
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
        Me.LblApellido2.Location = New System.Drawing.Point(367, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(147, 16)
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
        Me.Row22.Controls.Add(Me.LblDomicilio, 1, 0)
        Me.Row22.Controls.Add(Me.TxtDomicilio, 1, 1)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Controls.Add(Me.LblCodPostal, 2, 0)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(3, 44)
        Me.Row22.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.Size = New System.Drawing.Size(517, 44)
        Me.Row22.TabIndex = 1
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
        Me.CmdSearchPobla.Location = New System.Drawing.Point(493, 19)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(22, 22)
        Me.CmdSearchPobla.TabIndex = 6
        Me.CmdSearchPobla.TextBox = Nothing
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(209, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(200, 16)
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
        Me.LblNombreComercial.Size = New System.Drawing.Size(200, 16)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(415, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(74, 16)
        Me.LblCodPostal.TabIndex = 4
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Row23.Size = New System.Drawing.Size(517, 44)
        Me.Row23.TabIndex = 2
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(347, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(167, 16)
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
        Me.LblPoblacion.Size = New System.Drawing.Size(166, 16)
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
        Me.LblProvincia.Location = New System.Drawing.Point(175, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(166, 16)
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
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row24.Size = New System.Drawing.Size(517, 44)
        Me.Row24.TabIndex = 3
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(261, 0)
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
        Me.LblNif.Location = New System.Drawing.Point(141, 0)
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
        Me.LblRegimenIva.Location = New System.Drawing.Point(381, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(133, 16)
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
        Me.LblTelefonos.Size = New System.Drawing.Size(132, 16)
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
        Me.TbpTransporte.Size = New System.Drawing.Size(523, 178)
        Me.TbpTransporte.TabIndex = 5
        Me.TbpTransporte.Text = "Datos del Transporte"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 1)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(0, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 2
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row50.Size = New System.Drawing.Size(523, 178)
        Me.Row50.TabIndex = 1
        '
        'Row53
        '
        Me.Row53.ColumnCount = 4
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.Row53.Controls.Add(Me.LblTipoPortes, 1, 0)
        Me.Row53.Controls.Add(Me.CmbTipoPortes, 1, 1)
        Me.Row53.Controls.Add(Me.LblIvaPortes, 0, 0)
        Me.Row53.Controls.Add(Me.CmbIvaPortes, 0, 1)
        Me.Row53.Controls.Add(Me.LblPortes, 2, 0)
        Me.Row53.Controls.Add(Me.TxtPortes, 2, 1)
        Me.Row53.Controls.Add(Me.LblPaquetes, 2, 2)
        Me.Row53.Controls.Add(Me.TxtPaquetes, 2, 3)
        Me.Row53.Controls.Add(Me.TxtPeso, 3, 3)
        Me.Row53.Controls.Add(Me.LblPeso, 3, 2)
        Me.Row53.Controls.Add(Me.TxtOtrosPortes, 3, 1)
        Me.Row53.Controls.Add(Me.LblOtrosPortes, 3, 0)
        Me.Row53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row53.Location = New System.Drawing.Point(3, 44)
        Me.Row53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 4
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(517, 134)
        Me.Row53.TabIndex = 2
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(161, 3)
        Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(152, 15)
        Me.LblTipoPortes.TabIndex = 2
        Me.LblTipoPortes.Text = "Tipo Portes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblIvaPortes.Size = New System.Drawing.Size(152, 15)
        Me.LblIvaPortes.TabIndex = 0
    End Sub

End Class
End Namespace
