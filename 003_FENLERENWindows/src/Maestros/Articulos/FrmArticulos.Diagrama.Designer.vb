Imports System.Windows.Forms.DataVisualization
Imports Pribeza.Data
Imports FENLEREN.SII
Imports FENLEREN.Windows.Data
Imports Pribeza.WinForms

Namespace Maestros.Articulos

    ''' <summary>
    ''' Pantalla para gestión de Artículos
    ''' </summary>
    Partial Public Class FrmArticulos
        Inherits FENLEREN.Windows.Components.BaseWindow

	''' <summary>
	''' Maneja la inicalización de la página de Artículos
	''' </summary>
	Private Sub InitializeComponentPart8()
	  Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticulos))
	  Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
	  Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
	  Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
	  Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
	  Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
	  Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
	  Dim RadioBoxGroupItem4 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
	  Dim RadioBoxGroupItem5 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
	  Dim RadioBoxGroupItem6 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
	  Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
	  Me.TxtPUE.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
	  Me.TxtPUE.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
	  Me.TxtPUE.Name = "TxtPUE"
	  Me.TxtPUE.ReadOnly = True
	  Me.TxtPUE.ReadOnlyBackColor = System.Drawing.Color.Empty
	  Me.TxtPUE.Size = New System.Drawing.Size(124, 20)
	  Me.TxtPUE.TabIndex = 1
	  Me.TxtPUE.Text = "0,00000"
	  Me.TxtPUE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.MainToolTip.SetToolTip(Me.TxtPUE, resources.GetString("TxtPUE.ToolTip"))
	  Me.TxtPUE.Value = New Decimal(New Integer() {0, 0, 0, 327680})
	  Me.LblFechaUltCompra.AutoSize = True
	  Me.LblFechaUltCompra.BackColor = System.Drawing.SystemColors.Control
	  Me.LblFechaUltCompra.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblFechaUltCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  Me.LblFechaUltCompra.ForeColor = System.Drawing.SystemColors.ControlText
	  Me.LblFechaUltCompra.Location = New System.Drawing.Point(263, 0)
	  Me.LblFechaUltCompra.Name = "LblFechaUltCompra"
	  Me.LblFechaUltCompra.Size = New System.Drawing.Size(114, 20)
	  Me.LblFechaUltCompra.TabIndex = 5
	  Me.LblFechaUltCompra.Text = "Fecha última compra"
	  Me.LblFechaUltCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
	  Me.LblFechaUltVenta.AutoSize = True
	  Me.LblFechaUltVenta.BackColor = System.Drawing.SystemColors.Control
	  Me.LblFechaUltVenta.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblFechaUltVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  Me.LblFechaUltVenta.ForeColor = System.Drawing.SystemColors.ControlText
	  Me.LblFechaUltVenta.Location = New System.Drawing.Point(383, 0)
	  Me.LblFechaUltVenta.Name = "LblFechaUltVenta"
	  Me.LblFechaUltVenta.Size = New System.Drawing.Size(113, 20)
	  Me.LblFechaUltVenta.TabIndex = 6
	  Me.LblFechaUltVenta.Text = "Fecha última venta"
	  Me.LblFechaUltVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
	  Me.FechaUltCompra.BackColor = System.Drawing.SystemColors.Window
	  Me.FechaUltCompra.DataBaseField = Nothing
	  Me.FechaUltCompra.DateValue = Nothing
	  Me.FechaUltCompra.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.FechaUltCompra.DropDownHeight = 1
	  Me.FechaUltCompra.FocusedBackColor = System.Drawing.Color.Azure
	  Me.FechaUltCompra.IntegralHeight = False
	  Me.FechaUltCompra.Location = New System.Drawing.Point(263, 23)
	  Me.FechaUltCompra.Name = "FechaUltCompra"
	  Me.FechaUltCompra.ReadOnly = True
	  Me.FechaUltCompra.Size = New System.Drawing.Size(114, 21)
	  Me.FechaUltCompra.TabIndex = 7
	  Me.MainToolTip.SetToolTip(Me.FechaUltCompra, "Fecha del último documento de compra del producto")
	  Me.TxtFechaUltVenta.BackColor = System.Drawing.SystemColors.Window
	  Me.TxtFechaUltVenta.DataBaseField = Nothing
	  Me.TxtFechaUltVenta.DateValue = Nothing
	  Me.TxtFechaUltVenta.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.TxtFechaUltVenta.DropDownHeight = 1
	  Me.TxtFechaUltVenta.FocusedBackColor = System.Drawing.Color.Azure
	  Me.TxtFechaUltVenta.IntegralHeight = False
	  Me.TxtFechaUltVenta.Location = New System.Drawing.Point(383, 23)
	  Me.TxtFechaUltVenta.Name = "TxtFechaUltVenta"
	  Me.TxtFechaUltVenta.ReadOnly = True
	  Me.TxtFechaUltVenta.Size = New System.Drawing.Size(113, 21)
	  Me.TxtFechaUltVenta.TabIndex = 7
	  Me.MainToolTip.SetToolTip(Me.TxtFechaUltVenta, "Fecha del último documento de venta del producto")
	  Me.LblAcumulados.AutoSize = True
	  Me.LblAcumulados.BackColor = System.Drawing.Color.LightGreen
	  Me.LblAcumulados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	  Me.LblAcumulados.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblAcumulados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
	  Me.LblAcumulados.ForeColor = System.Drawing.Color.Navy
	  Me.LblAcumulados.Location = New System.Drawing.Point(3, 0)
	  Me.LblAcumulados.Name = "LblAcumulados"
	  Me.LblAcumulados.Size = New System.Drawing.Size(1094, 20)
	  Me.LblAcumulados.TabIndex = 5
	  Me.LblAcumulados.Text = "Datos acumulados"
	  Me.LblAcumulados.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	  Me.LblExistencias.AutoSize = True
	  Me.LblExistencias.BackColor = System.Drawing.Color.LightGreen
	  Me.LblExistencias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	  Me.LblExistencias.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblExistencias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
	  Me.LblExistencias.ForeColor = System.Drawing.Color.Navy
	  Me.LblExistencias.Location = New System.Drawing.Point(3, 74)
	  Me.LblExistencias.Name = "LblExistencias"
	  Me.LblExistencias.Size = New System.Drawing.Size(1094, 20)
	  Me.LblExistencias.TabIndex = 6
	  Me.LblExistencias.Text = "Existencias detalladas"
	  Me.LblExistencias.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	  Me.TbHistCompra.BackColor = System.Drawing.SystemColors.Control
	  Me.TbHistCompra.Controls.Add(Me.LoHistCompra)
	  Me.TbHistCompra.Location = New System.Drawing.Point(4, 22)
	  Me.TbHistCompra.Name = "TbHistCompra"
	  Me.TbHistCompra.Padding = New System.Windows.Forms.Padding(3)
	  Me.TbHistCompra.Size = New System.Drawing.Size(1100, 601)
	  Me.TbHistCompra.TabIndex = 4
	  Me.TbHistCompra.Text = "Histórico Compra"
	  Me.LoHistCompra.ColumnCount = 1
	  Me.LoHistCompra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
	  Me.LoHistCompra.Controls.Add(Me.LblHistCompras, 0, 0)
	  Me.LoHistCompra.Controls.Add(Me.LstHistoricoCompras, 0, 1)
	  Me.LoHistCompra.Controls.Add(Me.LblDetCompras, 0, 2)
	  Me.LoHistCompra.Controls.Add(Me.LstDetalleCompras, 0, 3)
	  Me.LoHistCompra.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LoHistCompra.Location = New System.Drawing.Point(3, 3)
	  Me.LoHistCompra.Name = "LoHistCompra"
	  Me.LoHistCompra.RowCount = 4
	  Me.LoHistCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
	  Me.LoHistCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
	  Me.LoHistCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
	  Me.LoHistCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
	  Me.LoHistCompra.Size = New System.Drawing.Size(1094, 595)
	  Me.LoHistCompra.TabIndex = 0
	  Me.LblHistCompras.AutoSize = True
	  Me.LblHistCompras.BackColor = System.Drawing.Color.LightGreen
	  Me.LblHistCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	  Me.LblHistCompras.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblHistCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
	  Me.LblHistCompras.ForeColor = System.Drawing.Color.Navy
	  Me.LblHistCompras.Location = New System.Drawing.Point(3, 0)
	  Me.LblHistCompras.Name = "LblHistCompras"
	  Me.LblHistCompras.Size = New System.Drawing.Size(1088, 20)
	  Me.LblHistCompras.TabIndex = 0
	  Me.LblHistCompras.Text = "Última compra por cada proveedor"
	  Me.LblHistCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	  Me.LstHistoricoCompras.AllowRemove = False
	  Me.LstHistoricoCompras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClHcProveedor, Me.ClHcNombre, Me.ClHcAlbaran, Me.ClHcFecha, Me.ClHcVariante, Me.ClHcUdMedida, Me.ClHcUnidades, Me.ClHcPrecio, Me.ClHcDto1, Me.ClHcDto2, Me.ClHcDto3, Me.ClHcImporte, Me.ClHcOrigen, Me.ClHcDestino, Me.ClHcRef})
	  Me.LstHistoricoCompras.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LstHistoricoCompras.FullRowSelect = True
	  Me.LstHistoricoCompras.HideSelection = False
	  Me.LstHistoricoCompras.Location = New System.Drawing.Point(3, 23)
	  Me.LstHistoricoCompras.MultiSelect = False
	  Me.LstHistoricoCompras.Name = "LstHistoricoCompras"
	  Me.LstHistoricoCompras.Size = New System.Drawing.Size(1088, 271)
	  Me.LstHistoricoCompras.TabIndex = 1
	  Me.LstHistoricoCompras.UseCompatibleStateImageBehavior = False
	  Me.LstHistoricoCompras.View = System.Windows.Forms.View.Details
	  Me.LstHistoricoCompras.VirtualMode = True
	  Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcVariante, "Variante de artículo que figura en el albarán de compra")
	  Me.LstHistoricoCompras.SetSortDataType(Me.ClHcVariante, "String")
	  Me.ClHcVariante.Text = "Variante"
	  Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcUdMedida, "Unidad de medida en la que fue adquirido el producto")
	  Me.LstHistoricoCompras.SetSortDataType(Me.ClHcUdMedida, "String")
	  Me.ClHcUdMedida.Text = "Ud Medida"
	  Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcRef, "Referencia informada en la cabecera del documento de compra")
	  Me.LstHistoricoCompras.SetSortDataType(Me.ClHcRef, "String")
	  Me.ClHcRef.Text = "Referencia"
	  Me.LblDetCompras.AutoSize = True
	  Me.LblDetCompras.BackColor = System.Drawing.Color.LightGreen
	  Me.LblDetCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	  Me.LblDetCompras.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblDetCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
	  Me.LblDetCompras.ForeColor = System.Drawing.Color.Navy
	  Me.LblDetCompras.Location = New System.Drawing.Point(3, 297)
	  Me.LblDetCompras.Name = "LblDetCompras"
	  Me.LblDetCompras.Size = New System.Drawing.Size(1088, 20)
	  Me.LblDetCompras.TabIndex = 2
	  Me.LblDetCompras.Text = "Detalle de compras del proveedor seleccionado"
	  Me.LblDetCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	  Me.LstDetalleCompras.AllowRemove = False
	  Me.LstDetalleCompras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDcAlbaran, Me.ClDcFecha, Me.ClDcVariante, Me.ClDcUdMedida, Me.ClDcLote, Me.ClDcCaducidad, Me.ClDcUnidades, Me.ClDcPrecio, Me.ClDcDto1, Me.ClDcDto2, Me.ClDcDto3, Me.ClDcImporte, Me.ClDcPvpOrigen, Me.ClDcPvpDestino, Me.ClDcRef})
	  Me.LstDetalleCompras.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LstDetalleCompras.FullRowSelect = True
	  Me.LstDetalleCompras.HideSelection = False
	  Me.LstDetalleCompras.Location = New System.Drawing.Point(3, 320)
	  Me.LstDetalleCompras.MultiSelect = False
	  Me.LstDetalleCompras.Name = "LstDetalleCompras"
	  Me.LstDetalleCompras.Size = New System.Drawing.Size(1088, 272)
	  Me.LstDetalleCompras.TabIndex = 3
	  Me.LstDetalleCompras.UseCompatibleStateImageBehavior = False
	  Me.LstDetalleCompras.View = System.Windows.Forms.View.Details
	  Me.LstDetalleCompras.VirtualMode = True
	  Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcVariante, "Variante de artículo que figura en el albarán de compra")
	  Me.LstDetalleCompras.SetSortDataType(Me.ClDcVariante, "String")
	  Me.ClDcVariante.Text = "Variante"
	  Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcUdMedida, "Unidad de medida en la que fue adquirido el producto")
	  Me.LstDetalleCompras.SetSortDataType(Me.ClDcUdMedida, "String")
	  Me.ClDcUdMedida.Text = "Ud Medida"
	  Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcLote, "Número de Lote / Serie que ha sido adquirido")
	  Me.LstDetalleCompras.SetSortDataType(Me.ClDcLote, "String")
	  Me.ClDcLote.Text = "Nº de lote / Serie"
	  Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcCaducidad, "Fecha de caducidad del producto (cuando está sujeto a lote)")
	  Me.LstDetalleCompras.SetSortDataType(Me.ClDcCaducidad, "String")
	  Me.ClDcCaducidad.Text = "Caducidad"
	  Me.TbHistVentas.BackColor = System.Drawing.SystemColors.Control
	  Me.TbHistVentas.Controls.Add(Me.LoHistVentas)
	  Me.TbHistVentas.Location = New System.Drawing.Point(4, 22)
	  Me.TbHistVentas.Name = "TbHistVentas"
	  Me.TbHistVentas.Padding = New System.Windows.Forms.Padding(3)
	  Me.TbHistVentas.Size = New System.Drawing.Size(1100, 601)
	  Me.TbHistVentas.TabIndex = 5
	  Me.TbHistVentas.Text = "Histórico Ventas"
	  Me.LoHistVentas.ColumnCount = 1
	  Me.LoHistVentas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
	  Me.LoHistVentas.Controls.Add(Me.LblHistVentas, 0, 0)
	  Me.LoHistVentas.Controls.Add(Me.LstHistoricoVentas, 0, 1)
	  Me.LoHistVentas.Controls.Add(Me.LblDetalleVentas, 0, 2)
	  Me.LoHistVentas.Controls.Add(Me.LstDetalleVentas, 0, 3)
	  Me.LoHistVentas.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LoHistVentas.Location = New System.Drawing.Point(3, 3)
	  Me.LoHistVentas.Name = "LoHistVentas"
	  Me.LoHistVentas.RowCount = 4
	  Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
	  Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
	  Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
	  Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
	  Me.LoHistVentas.Size = New System.Drawing.Size(1094, 595)
	  Me.LoHistVentas.TabIndex = 1
	  Me.LblHistVentas.AutoSize = True
	  Me.LblHistVentas.BackColor = System.Drawing.Color.LightGreen
	  Me.LblHistVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	  Me.LblHistVentas.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblHistVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
	  Me.LblHistVentas.ForeColor = System.Drawing.Color.Navy
	  Me.LblHistVentas.Location = New System.Drawing.Point(3, 0)
	  Me.LblHistVentas.Name = "LblHistVentas"
	  Me.LblHistVentas.Size = New System.Drawing.Size(1088, 20)
	  Me.LblHistVentas.TabIndex = 0
	  Me.LblHistVentas.Text = "Última venta por cada cliente"
	  Me.LblHistVentas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	  Me.LstHistoricoVentas.AllowRemove = False
	  Me.LstHistoricoVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClHvCliente, Me.ClHvNombre, Me.ClHvDelegacion, Me.ClHvNombreDelegacion, Me.ClHvAlbaran, Me.ClHvFecha, Me.ClHvComercial, Me.ClHvVariante, Me.ClHvUdMedida, Me.ClHvUnidades, Me.ClHvPrecio, Me.ClHvDto1, Me.ClHvDto2, Me.ClHvDto3, Me.ClHvImporte, Me.ClHvPNeto, Me.ClHvRef})
	  Me.LstHistoricoVentas.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LstHistoricoVentas.FullRowSelect = True
	  Me.LstHistoricoVentas.HideSelection = False
	  Me.LstHistoricoVentas.Location = New System.Drawing.Point(3, 23)
	  Me.LstHistoricoVentas.MultiSelect = False
	  Me.LstHistoricoVentas.Name = "LstHistoricoVentas"
	  Me.LstHistoricoVentas.Size = New System.Drawing.Size(1088, 271)
	  Me.LstHistoricoVentas.TabIndex = 1
	  Me.LstHistoricoVentas.UseCompatibleStateImageBehavior = False
	  Me.LstHistoricoVentas.View = System.Windows.Forms.View.Details
	  Me.LstHistoricoVentas.VirtualMode = True
	  Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDelegacion, "Identificador de la delegación en la base de datos")
	  Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDelegacion, "String")
	  Me.ClHvDelegacion.Text = "Delegación"
	  Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvNombreDelegacion, "Descripción de la delegación")
	  Me.LstHistoricoVentas.SetSortDataType(Me.ClHvNombreDelegacion, "String")
	  Me.ClHvNombreDelegacion.Text = "Descripción"
	  Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvVariante, "Variante del producto que ha sido vendido")
	  Me.LstHistoricoVentas.SetSortDataType(Me.ClHvVariante, "String")
	  Me.ClHvVariante.Text = "Variante"
	  Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvUdMedida, "Unidad de medida en la que se realiza la venta")
	  Me.LstHistoricoVentas.SetSortDataType(Me.ClHvUdMedida, "String")
	  Me.ClHvUdMedida.Text = "Ud. Medida"
	  Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvPNeto, "Precio neto por unidad de producto, incluyendo los descuentos en la cabecera del documento de venta.")
	  Me.LstHistoricoVentas.SetSortDataType(Me.ClHvPNeto, "Decimal")
	  Me.ClHvPNeto.Text = "Precio Neto"
	  Me.ClHvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvRef, "Referencia informada en la cabcera del documento de venta")
	  Me.LstHistoricoVentas.SetSortDataType(Me.ClHvRef, "String")
	  Me.ClHvRef.Text = "Referencia"
	  Me.LblDetalleVentas.AutoSize = True
	  Me.LblDetalleVentas.BackColor = System.Drawing.Color.LightGreen
	  Me.LblDetalleVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
	  Me.LblDetalleVentas.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LblDetalleVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
	  Me.LblDetalleVentas.ForeColor = System.Drawing.Color.Navy
	  Me.LblDetalleVentas.Location = New System.Drawing.Point(3, 297)
	  Me.LblDetalleVentas.Name = "LblDetalleVentas"
	  Me.LblDetalleVentas.Size = New System.Drawing.Size(1088, 20)
	  Me.LblDetalleVentas.TabIndex = 2
	  Me.LblDetalleVentas.Text = "Detalle de ventas del cliente seleccionado"
	  Me.LblDetalleVentas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
	  Me.LstDetalleVentas.AllowRemove = False
	  Me.LstDetalleVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvAlbaran, Me.ClDvFecha, Me.ClDvVendedor, Me.ClDvNombreVendedor, Me.ClDvVariante, Me.ClDvUdMedida, Me.ClDvLote, Me.ClDvCaducidad, Me.ClDvUnidades, Me.ClDvPrecio, Me.ClDvDto1, Me.ClDvDto2, Me.ClDvDto3, Me.ClDvImporte, Me.ClDvPNeto, Me.ClDvReferencia})
	  Me.LstDetalleVentas.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LstDetalleVentas.FullRowSelect = True
	  Me.LstDetalleVentas.HideSelection = False
	  Me.LstDetalleVentas.Location = New System.Drawing.Point(3, 320)
	  Me.LstDetalleVentas.MultiSelect = False
	  Me.LstDetalleVentas.Name = "LstDetalleVentas"
	  Me.LstDetalleVentas.Size = New System.Drawing.Size(1088, 272)
	  Me.LstDetalleVentas.TabIndex = 3
	  Me.LstDetalleVentas.UseCompatibleStateImageBehavior = False
	  Me.LstDetalleVentas.View = System.Windows.Forms.View.Details
	  Me.LstDetalleVentas.VirtualMode = True
	  Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvVendedor, "Identificador del agente comercial (vendedor) asignado a la venta")
	  Me.LstDetalleVentas.SetSortDataType(Me.ClDvVendedor, "String")
	  Me.ClDvVendedor.Text = "Vendedor"
	  Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvNombreVendedor, "Nombre del agente comercial (vendedor) asignado a la venta")
	  Me.LstDetalleVentas.SetSortDataType(Me.ClDvNombreVendedor, "String")
	  Me.ClDvNombreVendedor.Text = "Nombre"
	  Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvVariante, "Variante del producto que ha sido vendido")
	  Me.LstDetalleVentas.SetSortDataType(Me.ClDvVariante, "String")
	  Me.ClDvVariante.Text = "Variante"
	  Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvUdMedida, "Unidad de medida en la que se realiza la venta")
	  Me.LstDetalleVentas.SetSortDataType(Me.ClDvUdMedida, "String")
	  Me.ClDvUdMedida.Text = "Ud. Medida"
	  Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvLote, "Número de Lote / Serie del producto que ha sido vendido")
	  Me.LstDetalleVentas.SetSortDataType(Me.ClDvLote, "String")
	  Me.ClDvLote.Text = "Nº Lote / Serie"
	  Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvCaducidad, "Fecha de caducidad del producto. Solo aplicable cuando el producto tiene lote asignado.")
	  Me.LstDetalleVentas.SetSortDataType(Me.ClDvCaducidad, "DateTime")
	  Me.ClDvCaducidad.Text = "Caducidad"
	  Me.TbDiagrama.BackColor = System.Drawing.SystemColors.Control
	  Me.TbDiagrama.Controls.Add(Me.LoDiagramaArticulos)
	  Me.TbDiagrama.Location = New System.Drawing.Point(4, 22)
	  Me.TbDiagrama.Name = "TbDiagrama"
	  Me.TbDiagrama.Padding = New System.Windows.Forms.Padding(3)
	  Me.TbDiagrama.Size = New System.Drawing.Size(1100, 601)
	  Me.TbDiagrama.TabIndex = 8
	  Me.TbDiagrama.Text = "Diagrama de artículos"
	  Me.LoDiagramaArticulos.ColumnCount = 3
	  Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
	  Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
	  Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
	  Me.LoDiagramaArticulos.Controls.Add(Me.MainChart, 0, 0)
	  Me.LoDiagramaArticulos.Controls.Add(Me.Panel1, 1, 0)
	  Me.LoDiagramaArticulos.Controls.Add(Me.LstDiagramaVentas, 2, 0)
	  Me.LoDiagramaArticulos.Controls.Add(Me.LstVentasAnuales, 2, 0)
	  Me.LoDiagramaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LoDiagramaArticulos.Location = New System.Drawing.Point(3, 3)
	  Me.LoDiagramaArticulos.Name = "LoDiagramaArticulos"
	  Me.LoDiagramaArticulos.RowCount = 2
	  Me.LoDiagramaArticulos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
	  Me.LoDiagramaArticulos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
	  Me.LoDiagramaArticulos.Size = New System.Drawing.Size(1094, 595)
	  Me.LoDiagramaArticulos.TabIndex = 1
	  Me.MainChart.BackColor = System.Drawing.Color.GhostWhite
	  ChartArea2.Name = "ChartArea1"
	  If ConGrafico Then Me.MainChart.ChartAreas.Add(ChartArea2)
	  Me.MainChart.Dock = System.Windows.Forms.DockStyle.Fill
	  Legend2.BorderColor = System.Drawing.Color.DarkOliveGreen
	  Legend2.Name = "Legend1"
	  If ConGrafico Then Me.MainChart.Legends.Add(Legend2)
	  Me.MainChart.Location = New System.Drawing.Point(3, 3)
	  Me.MainChart.Name = "MainChart"
	  Series2.ChartArea = "ChartArea1"
	  Series2.Legend = "Legend1"
	  Series2.Name = "Series1"
	  If ConGrafico Then Me.MainChart.Series.Add(Series2)
	  Me.MainChart.Size = New System.Drawing.Size(486, 294)
	  Me.MainChart.TabIndex = 2
	  Me.MainChart.Text = "Chart1"
	  Me.Panel1.Controls.Add(Me.RbgChartContent)
	  Me.Panel1.Controls.Add(Me.TxtEjerciciosAComparar)
	  Me.Panel1.Controls.Add(Me.LblEjerciciosAComparar)
	  Me.Panel1.Controls.Add(Me.TxtEjercicioInicial)
	  Me.Panel1.Controls.Add(Me.LblEjercicioInicial)
	  Me.Panel1.Controls.Add(Me.ChkChart3D)
	  Me.Panel1.Controls.Add(Me.RbgChartStyle)
	  Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.Panel1.Location = New System.Drawing.Point(492, 0)
	  Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
	  Me.Panel1.Name = "Panel1"
	  Me.Panel1.Size = New System.Drawing.Size(110, 300)
	  Me.Panel1.TabIndex = 3
	  Me.RbgChartContent.DataBaseField = ""
	  RadioBoxGroupItem1.Enabled = True
	  RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
	  RadioBoxGroupItem1.Text = "Unidades"
	  RadioBoxGroupItem2.Enabled = True
	  RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
	  RadioBoxGroupItem2.Text = "Importe"
	  RadioBoxGroupItem3.Enabled = True
	  RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
	  RadioBoxGroupItem3.Text = "Beneficio"
	  Me.RbgChartContent.Items.Add(RadioBoxGroupItem1)
	  Me.RbgChartContent.Items.Add(RadioBoxGroupItem2)
	  Me.RbgChartContent.Items.Add(RadioBoxGroupItem3)
	  Me.RbgChartContent.Location = New System.Drawing.Point(5, 83)
	  Me.RbgChartContent.Name = "RbgChartContent"
	  Me.RbgChartContent.SelectedIndex = 0
	  Me.RbgChartContent.Size = New System.Drawing.Size(95, 91)
	  Me.RbgChartContent.TabIndex = 6
	  Me.RbgChartContent.TabStop = False
	  Me.RbgChartContent.Text = "Contenido"
	  Me.MainToolTip.SetToolTip(Me.RbgChartContent, "Indica el dato de la tabla de la derecha que se representrará en la gráfica.")
	  Me.TxtEjerciciosAComparar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
				  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
	  Me.TxtEjerciciosAComparar.BackColor = System.Drawing.Color.Empty
	  Me.TxtEjerciciosAComparar.DataBaseField = ""
	  Me.TxtEjerciciosAComparar.DataBaseValue = New Decimal(New Integer() {2, 0, 0, 0})
	  Me.TxtEjerciciosAComparar.Decimals = CType(0, Byte)
	  Me.TxtEjerciciosAComparar.FocusedBackColor = System.Drawing.Color.Empty
	  Me.TxtEjerciciosAComparar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  Me.TxtEjerciciosAComparar.ForeColor = System.Drawing.SystemColors.ControlText
	  Me.TxtEjerciciosAComparar.ForeColorSpecial = System.Drawing.SystemColors.ControlText
	  Me.TxtEjerciciosAComparar.Location = New System.Drawing.Point(7, 58)
	  Me.TxtEjerciciosAComparar.MaxLength = 4
	  Me.TxtEjerciciosAComparar.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
	  Me.TxtEjerciciosAComparar.Maxvalue = New Decimal(New Integer() {5, 0, 0, 0})
	  Me.TxtEjerciciosAComparar.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
	  Me.TxtEjerciciosAComparar.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
	  Me.TxtEjerciciosAComparar.Name = "TxtEjerciciosAComparar"
	  Me.TxtEjerciciosAComparar.ReadOnlyBackColor = System.Drawing.Color.Empty
	  Me.TxtEjerciciosAComparar.Size = New System.Drawing.Size(90, 20)
	  Me.TxtEjerciciosAComparar.TabIndex = 2
	  Me.TxtEjerciciosAComparar.Text = "2"
	  Me.TxtEjerciciosAComparar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.TxtEjerciciosAComparar.Value = New Decimal(New Integer() {2, 0, 0, 0})
	  Me.LblEjerciciosAComparar.AutoSize = True
	  Me.LblEjerciciosAComparar.BackColor = System.Drawing.SystemColors.Control
	  Me.LblEjerciciosAComparar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  Me.LblEjerciciosAComparar.ForeColor = System.Drawing.SystemColors.ControlText
	  Me.LblEjerciciosAComparar.Location = New System.Drawing.Point(10, 42)
	  Me.LblEjerciciosAComparar.Name = "LblEjerciciosAComparar"
	  Me.LblEjerciciosAComparar.Size = New System.Drawing.Size(87, 13)
	  Me.LblEjerciciosAComparar.TabIndex = 1
	  Me.LblEjerciciosAComparar.Text = "Años a comparar"
	  Me.LblEjerciciosAComparar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
	  Me.TxtEjercicioInicial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
				  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
	  Me.TxtEjercicioInicial.BackColor = System.Drawing.Color.Empty
	  Me.TxtEjercicioInicial.DataBaseField = ""
	  Me.TxtEjercicioInicial.DataBaseValue = New Decimal(New Integer() {2019, 0, 0, 0})
	  Me.TxtEjercicioInicial.Decimals = CType(0, Byte)
	  Me.TxtEjercicioInicial.FocusedBackColor = System.Drawing.Color.Empty
	  Me.TxtEjercicioInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  Me.TxtEjercicioInicial.ForeColor = System.Drawing.SystemColors.ControlText
	  Me.TxtEjercicioInicial.ForeColorSpecial = System.Drawing.SystemColors.ControlText
	  Me.TxtEjercicioInicial.Location = New System.Drawing.Point(7, 19)
	  Me.TxtEjercicioInicial.MaxLength = 4
	  Me.TxtEjercicioInicial.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
	  Me.TxtEjercicioInicial.Maxvalue = New Decimal(New Integer() {2050, 0, 0, 0})
	  Me.TxtEjercicioInicial.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
	  Me.TxtEjercicioInicial.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
	  Me.TxtEjercicioInicial.Name = "TxtEjercicioInicial"
	  Me.TxtEjercicioInicial.ReadOnlyBackColor = System.Drawing.Color.Empty
	  Me.TxtEjercicioInicial.Size = New System.Drawing.Size(90, 20)
	  Me.TxtEjercicioInicial.TabIndex = 2
	  Me.TxtEjercicioInicial.Text = "2.019"
	  Me.TxtEjercicioInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.TxtEjercicioInicial.Value = New Decimal(New Integer() {2019, 0, 0, 0})
	  Me.LblEjercicioInicial.AutoSize = True
	  Me.LblEjercicioInicial.BackColor = System.Drawing.SystemColors.Control
	  Me.LblEjercicioInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  Me.LblEjercicioInicial.ForeColor = System.Drawing.SystemColors.ControlText
	  Me.LblEjercicioInicial.Location = New System.Drawing.Point(20, 3)
	  Me.LblEjercicioInicial.Name = "LblEjercicioInicial"
	  Me.LblEjercicioInicial.Size = New System.Drawing.Size(77, 13)
	  Me.LblEjercicioInicial.TabIndex = 1
	  Me.LblEjercicioInicial.Text = "Ejercicio Inicial"
	  Me.LblEjercicioInicial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
	  Me.ChkChart3D.AutoSize = True
	  Me.ChkChart3D.Location = New System.Drawing.Point(18, 269)
	  Me.ChkChart3D.Name = "ChkChart3D"
	  Me.ChkChart3D.Size = New System.Drawing.Size(40, 17)
	  Me.ChkChart3D.TabIndex = 0
	  Me.ChkChart3D.Text = "3D"
	  Me.MainToolTip.SetToolTip(Me.ChkChart3D, "Indica si la gráfica se mostrará en 3 Dimensiones (3D)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En modo 3D puede hacer click en el contro" & _
			"l y arrastrar para mover el punto de vista del área de gráficos.")
	  Me.ChkChart3D.UseVisualStyleBackColor = True
	  Me.RbgChartStyle.DataBaseField = ""
	  RadioBoxGroupItem4.Enabled = True
	  RadioBoxGroupItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  RadioBoxGroupItem4.ForeColor = System.Drawing.SystemColors.ControlText
	  RadioBoxGroupItem4.Text = "Barras"
	  RadioBoxGroupItem5.Enabled = True
	  RadioBoxGroupItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  RadioBoxGroupItem5.ForeColor = System.Drawing.SystemColors.ControlText
	  RadioBoxGroupItem5.Text = "Lineas"
	  RadioBoxGroupItem6.Enabled = True
	  RadioBoxGroupItem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	  RadioBoxGroupItem6.ForeColor = System.Drawing.SystemColors.ControlText
	  RadioBoxGroupItem6.Text = "Areas"
	  Me.RbgChartStyle.Items.Add(RadioBoxGroupItem4)
	  Me.RbgChartStyle.Items.Add(RadioBoxGroupItem5)
	  Me.RbgChartStyle.Items.Add(RadioBoxGroupItem6)
	  Me.RbgChartStyle.Location = New System.Drawing.Point(5, 176)
	  Me.RbgChartStyle.Name = "RbgChartStyle"
	  Me.RbgChartStyle.SelectedIndex = 0
	  Me.RbgChartStyle.Size = New System.Drawing.Size(95, 117)
	  Me.RbgChartStyle.TabIndex = 5
	  Me.RbgChartStyle.TabStop = False
	  Me.RbgChartStyle.Text = "Estilo"
	  Me.MainToolTip.SetToolTip(Me.RbgChartStyle, "Indica el estilo de gráfica que se usará para representar los datos seleccionados.")
	  Me.LstDiagramaVentas.AllowRemove = False
	  Me.LstDiagramaVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDgvCliente, Me.ClDgvNombre, Me.ClDgvCantidad, Me.ClDgvPrcTotal, Me.ClDgvTotal})
	  Me.LoDiagramaArticulos.SetColumnSpan(Me.LstDiagramaVentas, 2)
	  Me.LstDiagramaVentas.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LstDiagramaVentas.FullRowSelect = True
	  Me.LstDiagramaVentas.HideSelection = False
	  Me.LstDiagramaVentas.Location = New System.Drawing.Point(3, 303)
	  Me.LstDiagramaVentas.MultiSelect = False
	  Me.LstDiagramaVentas.Name = "LstDiagramaVentas"
	  Me.LstDiagramaVentas.Size = New System.Drawing.Size(596, 289)
	  Me.LstDiagramaVentas.Sorting = System.Windows.Forms.SortOrder.Ascending
	  Me.LstDiagramaVentas.TabIndex = 1
	  Me.LstDiagramaVentas.UseCompatibleStateImageBehavior = False
	  Me.LstDiagramaVentas.View = System.Windows.Forms.View.Details
	  Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvCliente, "Identificador del cliente en la base de datos")
	  Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvCliente, "String")
	  Me.ClDgvCliente.Text = "Cliente"
	  Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvNombre, "Nombre Fiscal del cliente")
	  Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvNombre, "String")
	  Me.ClDgvNombre.Text = "Nombre Fiscal"
	  Me.ClDgvNombre.Width = 210
	  Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvCantidad, "Cantidad total de producto, en la unidad de medida del artículo, que ha adquirido el" & _
			" cliente en el período seleccionado.")
	  Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvCantidad, "Decimal")
	  Me.ClDgvCantidad.Text = "Cantidad"
	  Me.ClDgvCantidad.Width = 75
	  Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvPrcTotal, "Porcentaje que supone la venta sobre el total de venta de producto. Por ejemplo, un" & _
			" 30 en una fila, indicaría que el cliente de dicha fila adquiere un 30% del total" & _
			" de las ventas del producto.")
	  Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvPrcTotal, "Decimal")
	  Me.ClDgvPrcTotal.Text = "%Total"
	  Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvTotal, "Importe total de las compras realizadas por en cliente en Neto. Incluye todos los des" & _
			"cuentos, no incluye los impuestos.")
	  Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvTotal, "Decimal")
	  Me.ClDgvTotal.Text = "Total Venta"
	  Me.ClDgvTotal.Width = 86
	  Me.LstVentasAnuales.AllowRemove = False
	  Me.LstVentasAnuales.AllowSort = False
	  Me.LstVentasAnuales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvaMes, Me.ClDvaUnidades, Me.ClDvaImporte, Me.ClDvaBeneficio, Me.ClDvaMargen, Me.ClDvaDesviación})
	  Me.LstVentasAnuales.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LstVentasAnuales.FullRowSelect = True
	  Me.LstVentasAnuales.HideSelection = False
	  Me.LstVentasAnuales.Location = New System.Drawing.Point(605, 3)
	  Me.LstVentasAnuales.MultiSelect = False
	  Me.LstVentasAnuales.Name = "LstVentasAnuales"
	  Me.LoDiagramaArticulos.SetRowSpan(Me.LstVentasAnuales, 2)
	  Me.LstVentasAnuales.Size = New System.Drawing.Size(486, 589)
	  Me.LstVentasAnuales.Sorting = System.Windows.Forms.SortOrder.Ascending
	  Me.LstVentasAnuales.TabIndex = 4
	  Me.LstVentasAnuales.UseCompatibleStateImageBehavior = False
	  Me.LstVentasAnuales.View = System.Windows.Forms.View.Details
	  Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaMes, "Nombre del mes")
	  Me.LstVentasAnuales.SetSortDataType(Me.ClDvaMes, "String")
	  Me.ClDvaMes.Text = "Mes"
	  Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaUnidades, "Unidades totales vendidas en el mes, en la unidad de medida del artículo.")
	  Me.LstVentasAnuales.SetSortDataType(Me.ClDvaUnidades, "String")
	  Me.ClDvaUnidades.Text = "Unidades"
	  Me.ClDvaUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaImporte, "Importe total en Neto de las unidades vendidas. Incluye todos los descuentos. No in" & _
			"cluye los impuestos.")
	  Me.LstVentasAnuales.SetSortDataType(Me.ClDvaImporte, "String")
	  Me.ClDvaImporte.Text = "Importe"
	  Me.ClDvaImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.ClDvaImporte.Width = 147
	  Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaBeneficio, "Total de Beneficio bruto obtenido en las operaciones del mes")
	  Me.LstVentasAnuales.SetSortDataType(Me.ClDvaBeneficio, "String")
	  Me.ClDvaBeneficio.Text = "Beneficio"
	  Me.ClDvaBeneficio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.ClDvaBeneficio.Width = 75
	  Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaMargen, "Porcentaje de margen que supone el beneficio obtenido comparado con el coste del pr" & _
			"oducto.")
	  Me.LstVentasAnuales.SetSortDataType(Me.ClDvaMargen, "String")
	  Me.ClDvaMargen.Text = "%Margen"
	  Me.ClDvaMargen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
	  Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaDesviación, "Porcentaje de desviación de las ventas comparadas con el mismo mes del ejercicio an" & _
			"terior. Este campo no se informará sino existe un ejercicio anterior.")
	  Me.LstVentasAnuales.SetSortDataType(Me.ClDvaDesviación, "String")
	  Me.ClDvaDesviación.Text = "%Desviación"
	  Me.Artículo.ButtonImage = Nothing
	  Me.Artículo.ColumnTitle = "Artículo"
	  Me.Artículo.DataBaseField = "articulo"
	  Me.Artículo.DataTable = Nothing
	  Me.Artículo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
	  Me.Artículo.DefaultCellStyle.Font = Nothing
	  Me.Artículo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
	  Me.Artículo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
	  Me.Artículo.FillWeight = CType(100, Byte)
	  Me.Artículo.MaxLenght = 15
	  Me.Artículo.Name = "Artículo"
	  Me.Artículo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
	  Me.Artículo.RelatedForm = Nothing
	  DGVTextBoxCell1.DataTable = Nothing
	  DGVTextBoxCell1.DataValue = ""
	  DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
	  DGVTextBoxCell1.ShowButton = False
	  Me.Artículo.SummaryCell = DGVTextBoxCell1
	  Me.Artículo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
	  Me.Artículo.SummaryCellStyle.Font = Nothing
	  Me.Artículo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
	  Me.Artículo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
	  Me.Artículo.ToolTipText = Nothing
	  Me.TImagenes.MaxIdLenght = CType(10, Byte)
	  Me.TImagenes.QuickMaxRegisters = CType(30, Short)
	  Me.TImagenes.TableName = "Imagenes"
	  Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
	  Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.LblTitulo, Me.TsClonaArticulo, Me.TsImpEtiquetas, Me.ToolStripSeparator2, Me.TsTools})
	  Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
	  Me.SecondaryStrip.Name = "SecondaryStrip"
	  Me.SecondaryStrip.Size = New System.Drawing.Size(1108, 31)
	  Me.SecondaryStrip.TabIndex = 9
	  Me.SecondaryStrip.Text = "ToolStrip1"
	  Me.SecondaryStrip.Visible = False
	  Me.ToolSeparator1.Name = "ToolSeparator1"
	  Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
	  Me.LblTitulo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
	  Me.LblTitulo.Name = "LblTitulo"
	  Me.LblTitulo.Size = New System.Drawing.Size(25, 28)
	  Me.LblTitulo.Text = "      "
	  Me.TsClonaArticulo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
	  Me.TsClonaArticulo.Image = Global.FENLEREN.Windows.My.Resources.Resources.copy
	  Me.TsClonaArticulo.ImageTransparentColor = System.Drawing.Color.Magenta
	  Me.TsClonaArticulo.Name = "TsClonaArticulo"
	  Me.TsClonaArticulo.Size = New System.Drawing.Size(28, 28)
	  Me.TsClonaArticulo.Text = "Duplicar Artículo"
	  Me.TsImpEtiquetas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
	  Me.TsImpEtiquetas.Image = Global.FENLEREN.Windows.My.Resources.Resources.Etiquetas
	  Me.TsImpEtiquetas.ImageTransparentColor = System.Drawing.Color.Magenta
	  Me.TsImpEtiquetas.Name = "TsImpEtiquetas"
	  Me.TsImpEtiquetas.Size = New System.Drawing.Size(28, 28)
	  Me.TsImpEtiquetas.Text = "Imprimir Etiquetas"
	  Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
	  Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
	  Me.TsTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
	  Me.TsTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdRecalStock, Me.CmdCambiaCodigo, Me.tsPasarMovArti, Me.TsSubirImagenesCarpeta})
	  Me.TsTools.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tools
	  Me.TsTools.ImageTransparentColor = System.Drawing.Color.Magenta
	  Me.TsTools.Name = "TsTools"
	  Me.TsTools.Size = New System.Drawing.Size(37, 28)
	  Me.TsTools.Text = "Herramientas"
	  Me.CmdRecalStock.Name = "CmdRecalStock"
	  Me.CmdRecalStock.Size = New System.Drawing.Size(254, 22)
	  Me.CmdRecalStock.Text = "Recalcular Stock"
	  Me.CmdCambiaCodigo.Name = "CmdCambiaCodigo"
	  Me.CmdCambiaCodigo.Size = New System.Drawing.Size(254, 22)
	  Me.CmdCambiaCodigo.Text = "Cambiar Código de Artículo"
	  Me.tsPasarMovArti.Name = "tsPasarMovArti"
	  Me.tsPasarMovArti.Size = New System.Drawing.Size(254, 22)
	  Me.tsPasarMovArti.Text = "Pasar Movimientos a otro Artículo"
	  Me.TsSubirImagenesCarpeta.Name = "TsSubirImagenesCarpeta"
	  Me.TsSubirImagenesCarpeta.Size = New System.Drawing.Size(254, 22)
	  Me.TsSubirImagenesCarpeta.Text = "Subir Grupo Imagenes"
	  Me.TsSubirImagenesCarpeta.ToolTipText = "Sube todas las imagenes de una carpeta a los artículos, cada imagen se sube al cód" & _
			"igo de artículo del nombre del archivo."
	  Me.TVariantes.MaxIdLenght = CType(4, Byte)
	  Me.TVariantes.QuickMaxRegisters = CType(30, Short)
	  Me.TVariantes.TableName = "Variantes"
	  Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
	  Me.AutoScroll = True
	  Me.ClientSize = New System.Drawing.Size(1108, 658)
	  Me.Controls.Add(Me.SecondaryStrip)
	  Me.Controls.Add(Me.MainTab)
	  Me.DB = Me.TArticulos
	  Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
	  Me.IDTextBox = Me.IdText
	  Me.Name = "FrmArticulos"
	  Me.Text = "Artículos"
	  Me.Controls.SetChildIndex(Me.MainTab, 0)
	  Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
	  CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.LOGeneral.ResumeLayout(False)
	  Me.LOGeneral.PerformLayout()
	  CType(Me.DGVTarifas, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.Row01.ResumeLayout(False)
	  Me.Row01.PerformLayout()
	  Me.Row02.ResumeLayout(False)
	  Me.Row02.PerformLayout()
	  Me.Row03.ResumeLayout(False)
	  Me.Row03.PerformLayout()
	  Me.Row04.ResumeLayout(False)
	  Me.Row04.PerformLayout()
	  Me.Row05.ResumeLayout(False)
	  Me.Row05.PerformLayout()
	  CType(Me.DgvAtributos, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.FlowLayoutPanelOpciones.ResumeLayout(False)
	  Me.Row06.ResumeLayout(False)
	  Me.Row06.PerformLayout()
	  CType(Me.DgvUdMedida, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.DgvCodBarras, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.DgvImpEsp, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.RowNovo.ResumeLayout(False)
	  Me.RowNovo.PerformLayout()
	  Me.MainTab.ResumeLayout(False)
	  Me.TbGeneral.ResumeLayout(False)
	  Me.TbConfAdicional.ResumeLayout(False)
	  Me.ConfigTableLayout.ResumeLayout(False)
	  Me.ConfigTableLayout.PerformLayout()
	  CType(Me.DgvArticAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.DgvFidelizacion, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.DgvProvArt, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.TsVariantes.ResumeLayout(False)
	  Me.TsVariantes.PerformLayout()
	  CType(Me.DgvEtiquetasCliente, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.TbpObservaciones.ResumeLayout(False)
	  Me.TlpObservaciones.ResumeLayout(False)
	  Me.TlpObservaciones.PerformLayout()
	  Me.TbpOtrosDatos.ResumeLayout(False)
	  Me.TlpOtrosDatos.ResumeLayout(False)
	  Me.TableLayoutPF.ResumeLayout(False)
	  Me.TableLayoutPF.PerformLayout()
	  Me.TlpIntrastat.ResumeLayout(False)
	  Me.TlpIntrastat.PerformLayout()
	  Me.TbpDocumentos.ResumeLayout(False)
	  CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.TbpImages.ResumeLayout(False)
	  Me.TbpImages.PerformLayout()
	  Me.ContextImagenes.ResumeLayout(False)
	  Me.TsImagenes.ResumeLayout(False)
	  Me.TsImagenes.PerformLayout()
	  Me.TbExistencias.ResumeLayout(False)
	  Me.InfoTabLayout.ResumeLayout(False)
	  Me.InfoTabLayout.PerformLayout()
	  Me.TlpAcumulados.ResumeLayout(False)
	  Me.TlpAcumulados.PerformLayout()
	  Me.TbHistCompra.ResumeLayout(False)
	  Me.LoHistCompra.ResumeLayout(False)
	  Me.LoHistCompra.PerformLayout()
	  Me.TbHistVentas.ResumeLayout(False)
	  Me.LoHistVentas.ResumeLayout(False)
	  Me.LoHistVentas.PerformLayout()
	  Me.TbDiagrama.ResumeLayout(False)
	  Me.LoDiagramaArticulos.ResumeLayout(False)
	  If ConGrafico Then CType(Me.MainChart, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.Panel1.ResumeLayout(False)
	  Me.Panel1.PerformLayout()
	  Me.SecondaryStrip.ResumeLayout(False)
	  Me.SecondaryStrip.PerformLayout()
	  Me.ResumeLayout(False)
	  Me.PerformLayout()

	End Sub

    End Class

End Namespace
