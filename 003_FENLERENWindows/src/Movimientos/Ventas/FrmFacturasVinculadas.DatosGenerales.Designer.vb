Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        '
        'TxtVendedor
        '
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.IsRequired = True
        Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation1)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor")
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaVendedor.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 21)
        Me.CmdBuscaVendedor.TabIndex = 2
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el Código de Vendedor")
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(107, 3)
        Me.LblNombreVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(304, 15)
        Me.LblNombreVendedor.TabIndex = 3
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MoreDataTabControl
        '
        Me.MoreDataTabControl.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.MoreDataTabControl.Controls.Add(Me.TbpDatosGenerales)
        Me.MoreDataTabControl.Controls.Add(Me.TbpDatosCliente)
        Me.MoreDataTabControl.Controls.Add(Me.TbpTransporte)
        Me.MoreDataTabControl.Controls.Add(Me.TbpObservaciones)
        Me.MoreDataTabControl.Controls.Add(Me.TbpCosteRiego)
        Me.MoreDataTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MoreDataTabControl.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.MoreDataTabControl.ItemSize = New System.Drawing.Size(30, 76)
        Me.MoreDataTabControl.Location = New System.Drawing.Point(588, 0)
        Me.MoreDataTabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.MoreDataTabControl.Multiline = True
        Me.MoreDataTabControl.Name = "MoreDataTabControl"
        Me.MoreDataTabControl.Padding = New System.Drawing.Point(9, 2)
        Me.MoreDataTabControl.SelectedIndex = 0
        Me.MoreDataTabControl.ShowToolTips = True
        Me.MoreDataTabControl.Size = New System.Drawing.Size(588, 186)
        Me.MoreDataTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MoreDataTabControl.TabIndex = 1
        Me.MoreDataTabControl.TabStop = False
        '
        'TbpDatosGenerales
        '
        Me.TbpDatosGenerales.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosGenerales.Controls.Add(Me.Row10)
        Me.TbpDatosGenerales.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosGenerales.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpDatosGenerales.Name = "TbpDatosGenerales"
        Me.TbpDatosGenerales.Size = New System.Drawing.Size(504, 178)
        Me.TbpDatosGenerales.TabIndex = 0
        Me.TbpDatosGenerales.Text = "General"
        '
        'Row10
        '
        Me.Row10.ColumnCount = 1
        Me.Row10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row10.Controls.Add(Me.Row15, 0, 3)
        Me.Row10.Controls.Add(Me.Row12, 0, 0)
        Me.Row10.Controls.Add(Me.Row13, 0, 1)
        Me.Row10.Controls.Add(Me.Row14, 0, 2)
        Me.Row10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row10.Location = New System.Drawing.Point(0, 0)
        Me.Row10.Margin = New System.Windows.Forms.Padding(0)
        Me.Row10.Name = "Row10"
        Me.Row10.RowCount = 4
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row10.Size = New System.Drawing.Size(504, 178)
        Me.Row10.TabIndex = 0
        '
        'Row15
        '
        Me.Row15.ColumnCount = 6
        Me.Row15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.Row15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row15.Controls.Add(Me.LblVinculado, 3, 0)
        Me.Row15.Controls.Add(Me.TxtVinculado, 3, 1)
        Me.Row15.Controls.Add(Me.TxtDifVinculado, 4, 1)
        Me.Row15.Controls.Add(Me.LblDifVinculado, 4, 0)
        Me.Row15.Controls.Add(Me.LblPedVinculado, 0, 0)
        Me.Row15.Controls.Add(Me.TxtPedVinculado, 0, 1)
        Me.Row15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row15.Location = New System.Drawing.Point(3, 132)
        Me.Row15.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row15.Name = "Row15"
        Me.Row15.RowCount = 2
        Me.Row15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row15.Size = New System.Drawing.Size(498, 46)
        Me.Row15.TabIndex = 4
        '
        'LblVinculado
        '
        Me.LblVinculado.AutoSize = True
        Me.LblVinculado.BackColor = System.Drawing.SystemColors.Control
        Me.LblVinculado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVinculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVinculado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVinculado.Location = New System.Drawing.Point(243, 0)
        Me.LblVinculado.Name = "LblVinculado"
        Me.LblVinculado.Size = New System.Drawing.Size(114, 18)
        Me.LblVinculado.TabIndex = 8
        Me.LblVinculado.Text = "Albaranes Vinculados"
        Me.LblVinculado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVinculado
        '
        Me.TxtVinculado.BackColor = System.Drawing.Color.Empty
        Me.TxtVinculado.DataBaseField = "Vinculado"
        Me.TxtVinculado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtVinculado.Decimals = CType(2, Byte)
        Me.TxtVinculado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVinculado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVinculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVinculado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVinculado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVinculado.Location = New System.Drawing.Point(243, 21)
        Me.TxtVinculado.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtVinculado.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtVinculado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVinculado.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtVinculado.Name = "TxtVinculado"
        Me.TxtVinculado.ReadOnly = True
        Me.TxtVinculado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVinculado.Size = New System.Drawing.Size(114, 20)
        Me.TxtVinculado.TabIndex = 9
        Me.TxtVinculado.TabStop = False
        Me.TxtVinculado.Text = "0,00"
        Me.TxtVinculado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVinculado, "Importe total de los albaranes que han sido vinculados con esta factura")
        Me.TxtVinculado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtDifVinculado
        '
        Me.TxtDifVinculado.BackColor = System.Drawing.Color.Empty
        Me.TxtDifVinculado.DataBaseField = ""
        Me.TxtDifVinculado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDifVinculado.Decimals = CType(2, Byte)
        Me.TxtDifVinculado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDifVinculado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDifVinculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDifVinculado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDifVinculado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDifVinculado.Location = New System.Drawing.Point(363, 21)
        Me.TxtDifVinculado.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtDifVinculado.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtDifVinculado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDifVinculado.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtDifVinculado.Name = "TxtDifVinculado"
        Me.TxtDifVinculado.ReadOnly = True
        Me.TxtDifVinculado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDifVinculado.Size = New System.Drawing.Size(114, 20)
        Me.TxtDifVinculado.TabIndex = 10
        Me.TxtDifVinculado.TabStop = False
        Me.TxtDifVinculado.Text = "0,00"
        Me.TxtDifVinculado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDifVinculado, "Diferencia entre el importe vinculado desde albaranes y el importe total de la fa" & _
                                  "ctura")
        Me.TxtDifVinculado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblDifVinculado
        '
        Me.LblDifVinculado.AutoSize = True
        Me.LblDifVinculado.BackColor = System.Drawing.SystemColors.Control
        Me.LblDifVinculado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDifVinculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDifVinculado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDifVinculado.Location = New System.Drawing.Point(363, 0)
        Me.LblDifVinculado.Name = "LblDifVinculado"
        Me.LblDifVinculado.Size = New System.Drawing.Size(114, 18)
        Me.LblDifVinculado.TabIndex = 11
        Me.LblDifVinculado.Text = "Diferencia"
        Me.LblDifVinculado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPedVinculado
        '
        Me.LblPedVinculado.AutoSize = True
        Me.LblPedVinculado.BackColor = System.Drawing.SystemColors.Control
        Me.LblPedVinculado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPedVinculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPedVinculado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPedVinculado.Location = New System.Drawing.Point(3, 0)
        Me.LblPedVinculado.Name = "LblPedVinculado"
        Me.LblPedVinculado.Size = New System.Drawing.Size(114, 18)
        Me.LblPedVinculado.TabIndex = 12
        Me.LblPedVinculado.Text = "Pedidos Vinculados"
        Me.LblPedVinculado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPedVinculado
        '
        Me.TxtPedVinculado.BackColor = System.Drawing.Color.Empty
        Me.TxtPedVinculado.DataBaseField = ""
        Me.TxtPedVinculado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPedVinculado.Decimals = CType(2, Byte)
        Me.TxtPedVinculado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPedVinculado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPedVinculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPedVinculado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPedVinculado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPedVinculado.Location = New System.Drawing.Point(3, 21)
        Me.TxtPedVinculado.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPedVinculado.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPedVinculado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPedVinculado.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPedVinculado.Name = "TxtPedVinculado"
        Me.TxtPedVinculado.Nullable = True
        Me.TxtPedVinculado.ReadOnly = True
        Me.TxtPedVinculado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPedVinculado.Size = New System.Drawing.Size(114, 20)
        Me.TxtPedVinculado.TabIndex = 13
        Me.TxtPedVinculado.TabStop = False
        Me.TxtPedVinculado.Text = "0,00"
        Me.TxtPedVinculado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPedVinculado, "Importe total de los Pedidos de venta que han sido vinculados con esta factura")
        Me.TxtPedVinculado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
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
        Me.Row12.Location = New System.Drawing.Point(3, 0)
        Me.Row12.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row12.Name = "Row12"
        Me.Row12.RowCount = 2
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row12.Size = New System.Drawing.Size(498, 44)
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
        Me.CmdBuscaFPago.Image = My.Resources.Resources.Magnify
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
        Me.LblFPagoNombre.Size = New System.Drawing.Size(233, 15)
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
        Me.LblVto1.Location = New System.Drawing.Point(336, 3)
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
        Me.LblVto2.Location = New System.Drawing.Point(391, 3)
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
        Me.LblVto3.Location = New System.Drawing.Point(446, 3)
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
        Me.Row13.Location = New System.Drawing.Point(3, 44)
        Me.Row13.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row13.Name = "Row13"
        Me.Row13.RowCount = 2
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row13.Size = New System.Drawing.Size(498, 44)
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
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.IsRequired = True
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation2)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de la Tarifa que se aplica.")
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'CmdBuscaTarifa
        '
        Me.CmdBuscaTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaTarifa.Image = My.Resources.Resources.Magnify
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
        Me.LblNombreTarifa.Size = New System.Drawing.Size(238, 15)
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
        Me.LblDtoGral.Location = New System.Drawing.Point(341, 3)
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
        Me.LblDtoPp.Location = New System.Drawing.Point(421, 3)
        Me.LblDtoPp.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDtoPp.Name = "LblDtoPp"
        Me.LblDtoPp.Size = New System.Drawing.Size(74, 15)
        Me.LblDtoPp.TabIndex = 7
        Me.LblDtoPp.Text = "Dto P.P."
        Me.LblDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row14
        '
        Me.Row14.ColumnCount = 6
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.Controls.Add(Me.TxtIRPF, 2, 1)
        Me.Row14.Controls.Add(Me.TxtGasFinan, 1, 1)
        Me.Row14.Controls.Add(Me.LblGasFinan, 1, 0)
        Me.Row14.Controls.Add(Me.TxtRappel, 0, 1)
        Me.Row14.Controls.Add(Me.LblRappel, 0, 0)
        Me.Row14.Controls.Add(Me.Label2, 2, 0)
        Me.Row14.Controls.Add(Me.LblPagado, 3, 0)
        Me.Row14.Controls.Add(Me.TxtPagado, 3, 1)
        Me.Row14.Controls.Add(Me.TxtPendiente, 4, 1)
        Me.Row14.Controls.Add(Me.LblPendiente, 4, 0)
        Me.Row14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row14.Location = New System.Drawing.Point(3, 88)
        Me.Row14.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row14.Name = "Row14"
        Me.Row14.RowCount = 2
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.Size = New System.Drawing.Size(498, 44)
        Me.Row14.TabIndex = 3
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
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(163, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "%IRPF"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPagado
        '
        Me.LblPagado.AutoSize = True
        Me.LblPagado.BackColor = System.Drawing.SystemColors.Control
        Me.LblPagado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPagado.Location = New System.Drawing.Point(243, 0)
        Me.LblPagado.Name = "LblPagado"
        Me.LblPagado.Size = New System.Drawing.Size(114, 18)
        Me.LblPagado.TabIndex = 8
        Me.LblPagado.Text = "Importe Pagado"
        Me.LblPagado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtPagado.Location = New System.Drawing.Point(243, 21)
        Me.TxtPagado.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagado.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPagado.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPagado.Name = "TxtPagado"
        Me.TxtPagado.ReadOnly = True
        Me.TxtPagado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPagado.Size = New System.Drawing.Size(114, 20)
        Me.TxtPagado.TabIndex = 9
        Me.TxtPagado.TabStop = False
        Me.TxtPagado.Text = "0,00"
        Me.TxtPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPagado, "Anticipo de pago realizado sobre el albarán")
        Me.TxtPagado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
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
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.Location = New System.Drawing.Point(363, 21)
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPendiente.Size = New System.Drawing.Size(114, 20)
        Me.TxtPendiente.TabIndex = 10
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPendiente, "Diferencia entre el importe líquido del albarán y el anticipo de crédito")
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(363, 0)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(114, 18)
        Me.LblPendiente.TabIndex = 11
        Me.LblPendiente.Text = "Importe Pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CmdSearchPobla.Image = My.Resources.Resources.Magnify
    End Sub

End Class
End Namespace
