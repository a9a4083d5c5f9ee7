Namespace Maestros.Articulos
Partial Class FrmArticulos
  Inherits FENLEREN.Windows.Components.BaseWindow

  'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
  'Se puede modificar usando el Diseñador de Windows Forms.  
  'No lo modifique con el editor de código.
  Private Sub InitializeComponentPart5()
    '
    'LblCodBarras
    '
    Me.LblCodBarras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblCodBarras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCodBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LblCodBarras.ForeColor = System.Drawing.Color.Navy
    Me.LblCodBarras.Location = New System.Drawing.Point(365, 0)
    Me.LblCodBarras.Name = "LblCodBarras"
    Me.LblCodBarras.Size = New System.Drawing.Size(356, 18)
    Me.LblCodBarras.TabIndex = 2
    Me.LblCodBarras.Text = "Códigos de barras"
    Me.LblCodBarras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'LblImpEsp
    '
    Me.LblImpEsp.AutoSize = True
    Me.LblImpEsp.BackColor = System.Drawing.Color.LightGreen
    Me.LblImpEsp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblImpEsp.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblImpEsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LblImpEsp.ForeColor = System.Drawing.Color.Navy
    Me.LblImpEsp.Location = New System.Drawing.Point(727, 0)
    Me.LblImpEsp.Name = "LblImpEsp"
    Me.LblImpEsp.Size = New System.Drawing.Size(358, 18)
    Me.LblImpEsp.TabIndex = 4
    Me.LblImpEsp.Text = "Impuestos Especiales"
    Me.LblImpEsp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'RowNovo
    '
    Me.RowNovo.ColumnCount = 5
    Me.RowNovo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
    Me.RowNovo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.RowNovo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.RowNovo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
    Me.RowNovo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.RowNovo.Controls.Add(Me.LblNombreCorto, 3, 0)
    Me.RowNovo.Controls.Add(Me.TxtNombreCorto, 3, 1)
    Me.RowNovo.Controls.Add(Me.LblLineaNegocio, 0, 0)
    Me.RowNovo.Controls.Add(Me.TxtLineaNegocio, 0, 1)
    Me.RowNovo.Controls.Add(Me.CmdSearchLineaNegocio, 1, 1)
    Me.RowNovo.Controls.Add(Me.LblNombreLineaNegocio, 2, 0)
    Me.RowNovo.Controls.Add(Me.TxtNombreLineaNegocio, 2, 1)
    Me.RowNovo.Controls.Add(Me.TxtAviso, 4, 1)
    Me.RowNovo.Controls.Add(Me.LblAviso, 4, 0)
    Me.RowNovo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RowNovo.Location = New System.Drawing.Point(0, 135)
    Me.RowNovo.Margin = New System.Windows.Forms.Padding(0)
    Me.RowNovo.Name = "RowNovo"
    Me.RowNovo.RowCount = 2
    Me.RowNovo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
    Me.RowNovo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.RowNovo.Size = New System.Drawing.Size(1094, 45)
    Me.RowNovo.TabIndex = 3
    '
    'LblNombreCorto
    '
    Me.LblNombreCorto.AutoSize = True
    Me.LblNombreCorto.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCorto.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCorto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCorto.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCorto.Location = New System.Drawing.Point(479, 3)
    Me.LblNombreCorto.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblNombreCorto.Name = "LblNombreCorto"
    Me.LblNombreCorto.Size = New System.Drawing.Size(244, 15)
    Me.LblNombreCorto.TabIndex = 5
    Me.LblNombreCorto.Text = "Nombre Corto"
    Me.LblNombreCorto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtNombreCorto
    '
    Me.TxtNombreCorto.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreCorto.DataBaseField = "NombreCorto"
    Me.TxtNombreCorto.DataBaseValue = CType("", Object)
    Me.TxtNombreCorto.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCorto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCorto.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCorto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCorto.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCorto.Location = New System.Drawing.Point(479, 21)
    Me.TxtNombreCorto.MaxLength = 20
    Me.TxtNombreCorto.Name = "TxtNombreCorto"
    Me.TxtNombreCorto.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCorto.RelatedForm = Nothing
    Me.TxtNombreCorto.RelatedTable = Nothing
    Me.TxtNombreCorto.Size = New System.Drawing.Size(244, 20)
    Me.TxtNombreCorto.TabIndex = 6
    Me.MainToolTip.SetToolTip(Me.TxtNombreCorto, "Nombre abreviado del Artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa en etiquetas o en la emisión de tickets.")
    '
    'LblLineaNegocio
    '
    Me.LblLineaNegocio.AutoSize = True
    Me.LblLineaNegocio.BackColor = System.Drawing.SystemColors.Control
    Me.LblLineaNegocio.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblLineaNegocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblLineaNegocio.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblLineaNegocio.Location = New System.Drawing.Point(3, 0)
    Me.LblLineaNegocio.Name = "LblLineaNegocio"
    Me.LblLineaNegocio.Size = New System.Drawing.Size(79, 18)
    Me.LblLineaNegocio.TabIndex = 0
    Me.LblLineaNegocio.Text = "Linea Negocio"
    Me.LblLineaNegocio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtLineaNegocio
    '
    Me.TxtLineaNegocio.AutoFill = True
    Me.TxtLineaNegocio.BackColor = System.Drawing.SystemColors.Control
    Me.TxtLineaNegocio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtLineaNegocio.DataBaseField = "LineaNegocio"
    Me.TxtLineaNegocio.DataBaseValue = CType("", Object)
    Me.TxtLineaNegocio.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtLineaNegocio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtLineaNegocio.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtLineaNegocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtLineaNegocio.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtLineaNegocio.Location = New System.Drawing.Point(3, 21)
    Me.TxtLineaNegocio.MaxLength = 4
    Me.TxtLineaNegocio.Name = "TxtLineaNegocio"
    Me.TxtLineaNegocio.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
    FieldRelation19.FieldName = "Nombre"
    FieldRelation19.RelatedControl = Me.TxtNombreLineaNegocio
    Me.TxtLineaNegocio.RelatedFields.Add(FieldRelation19)
    Me.TxtLineaNegocio.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmLineasNegocio)
    Me.TxtLineaNegocio.RelatedTable = Me.TLineasNegocio
    Me.TxtLineaNegocio.Size = New System.Drawing.Size(79, 20)
    Me.TxtLineaNegocio.TabIndex = 1
    Me.MainToolTip.SetToolTip(Me.TxtLineaNegocio, "Código de la Línea de negocio a la que pertenece el artículo")
    '
    'TLineasNegocio
    '
    Me.TLineasNegocio.MaxIdLenght = CType(4, Byte)
    Me.TLineasNegocio.QuickMaxRegisters = 30
    Me.TLineasNegocio.TableName = "LineasNegocio"
    '
    'CmdSearchLineaNegocio
    '
    Me.CmdSearchLineaNegocio.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchLineaNegocio.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
    Me.CmdSearchLineaNegocio.Location = New System.Drawing.Point(86, 21)
    Me.CmdSearchLineaNegocio.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchLineaNegocio.Name = "CmdSearchLineaNegocio"
    Me.CmdSearchLineaNegocio.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchLineaNegocio.TabIndex = 2
    Me.CmdSearchLineaNegocio.TextBox = Me.TxtLineaNegocio
    Me.MainToolTip.SetToolTip(Me.CmdSearchLineaNegocio, "Seleccione el código de la  Línea de negocio")
    '
    'LblNombreLineaNegocio
    '
    Me.LblNombreLineaNegocio.AutoSize = True
    Me.LblNombreLineaNegocio.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreLineaNegocio.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreLineaNegocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreLineaNegocio.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreLineaNegocio.Location = New System.Drawing.Point(112, 0)
    Me.LblNombreLineaNegocio.Name = "LblNombreLineaNegocio"
    Me.LblNombreLineaNegocio.Size = New System.Drawing.Size(361, 18)
    Me.LblNombreLineaNegocio.TabIndex = 3
    Me.LblNombreLineaNegocio.Text = "Descripción"
    Me.LblNombreLineaNegocio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtAviso
    '
    Me.TxtAviso.BackColor = System.Drawing.Color.Empty
    Me.TxtAviso.DataBaseField = "Aviso"
    Me.TxtAviso.DataBaseValue = CType("", Object)
    Me.TxtAviso.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtAviso.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtAviso.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtAviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtAviso.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtAviso.Location = New System.Drawing.Point(729, 21)
    Me.TxtAviso.MaxLength = 45
    Me.TxtAviso.Name = "TxtAviso"
    Me.TxtAviso.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtAviso.RelatedForm = Nothing
    Me.TxtAviso.RelatedTable = Nothing
    Me.TxtAviso.Size = New System.Drawing.Size(362, 20)
    Me.TxtAviso.TabIndex = 8
    Me.MainToolTip.SetToolTip(Me.TxtAviso, "Texto de Aviso que se mostrará al Usuario cuando realice un Movimiento de Almacé" & _
            "n con este Artículo.")
    '
    'LblAviso
    '
    Me.LblAviso.AutoSize = True
    Me.LblAviso.BackColor = System.Drawing.SystemColors.Control
    Me.LblAviso.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblAviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblAviso.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblAviso.Location = New System.Drawing.Point(729, 3)
    Me.LblAviso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblAviso.Name = "LblAviso"
    Me.LblAviso.Size = New System.Drawing.Size(362, 15)
    Me.LblAviso.TabIndex = 7
    Me.LblAviso.Text = "Texto de Aviso"
    Me.LblAviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LstStock
    '
    '
    'LstStock.ClStockFisico
    '
    Me.LstStock.SetHeaderToolTip(Me.ClStockFisico, "Existencia total que hay físicamente.")
    Me.LstStock.SetSortDataType(Me.ClStockFisico, "Decimal")
    Me.ClStockFisico.Text = "Existencia"
    Me.ClStockFisico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClStockFisico.Width = 133
    '
    'LstStock.ClStockARecibir
    '
    Me.LstStock.SetHeaderToolTip(Me.ClStockARecibir, "Unidades de producto que están pendientes de recepción en pedidos a proveedor")
    Me.LstStock.SetSortDataType(Me.ClStockARecibir, "Decimal")
    Me.ClStockARecibir.Text = "Pdte. Recibir"
    Me.ClStockARecibir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClStockARecibir.Width = 115
    '
    'LstStock.ClStockReservado
    '
    Me.LstStock.SetHeaderToolTip(Me.ClStockReservado, "Unidades de producto que están comprometidos con clientes, a través de pedidos de " & _
            "venta o resarvas (TPV)")
    Me.LstStock.SetSortDataType(Me.ClStockReservado, "Decimal")
    Me.ClStockReservado.Text = "Reservado"
    Me.ClStockReservado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClStockReservado.Width = 103
    '
    'LstStock.ClStockPMP
    '
    Me.LstStock.SetHeaderToolTip(Me.ClStockPMP, "Precio Medio Ponderado de las unidades en existencia.")
    Me.LstStock.SetSortDataType(Me.ClStockPMP, "Decimal")
    Me.ClStockPMP.Text = "P.M.P."
    Me.ClStockPMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClStockPMP.Width = 74
    '
    'LstHistoricoCompras
    '
    '
    'LstHistoricoCompras.ClHcAlbaran
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcAlbaran, "Identificador del albarán de compra")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcAlbaran, "String")
    Me.ClHcAlbaran.Text = "Albarán"
    '
    'LstHistoricoCompras.ClHcFecha
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcFecha, "Fecha de entrada del albarán de compra")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcFecha, "DateTime")
    Me.ClHcFecha.Text = "Fecha"
    Me.ClHcFecha.Width = 80
    '
    'LstHistoricoCompras.ClHcProveedor
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcProveedor, "Identificador del proveedor en la base de datos")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcProveedor, "String")
    Me.ClHcProveedor.Text = "Proveedor"
    Me.ClHcProveedor.Width = 70
    '
    'LstHistoricoCompras.ClHcNombre
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcNombre, "Nombre Fiscal del proveedor")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcNombre, "String")
    Me.ClHcNombre.Text = "Nombre Fiscal"
    Me.ClHcNombre.Width = 211
    '
    'LstHistoricoCompras.ClHcUnidades
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcUnidades, "Unidades compradas (en la unidad de medida especificada)")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcUnidades, "Decimal")
    Me.ClHcUnidades.Text = "Unidades"
    Me.ClHcUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoCompras.ClHcPrecio
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcPrecio, "Precio bruto de compra del producto")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcPrecio, "Decimal")
    Me.ClHcPrecio.Text = "Precio"
    Me.ClHcPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClHcPrecio.Width = 80
    '
    'LstHistoricoCompras.ClHcDto1
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcDto1, "Porcentaje del primer descuento aplicado en la linea de compra")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcDto1, "Decimal")
    Me.ClHcDto1.Text = "Dto1"
    Me.ClHcDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoCompras.ClHcDto2
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcDto2, "Porcentaje del segundo descuento aplicado en la linea de compra")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcDto2, "Decimal")
    Me.ClHcDto2.Text = "Dto2"
    Me.ClHcDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoCompras.ClHcDto3
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcDto3, "Porcentaje del tercer descuento aplicado en la linea de compra")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcDto3, "Decimal")
    Me.ClHcDto3.Text = "Dto3"
    Me.ClHcDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoCompras.ClHcImporte
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcImporte, "Importe total de la linea de compra (No tiene en cuenta los descuetos de cabecera" & _
            ", impuestos o aplicación de portes)")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcImporte, "Decimal")
    Me.ClHcImporte.Text = "Importe"
    Me.ClHcImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoCompras.ClHcOrigen
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcOrigen, "Precio neto por unidad de producto puesto en origen, incluye los descuentos de ca" & _
            "becera pero no incluye los portes.")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcOrigen, "Decimal")
    Me.ClHcOrigen.Text = "Precio Ud. Origen"
    Me.ClHcOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClHcOrigen.Width = 100
    '
    'LstHistoricoCompras.ClHcDestino
    '
    Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHcDestino, "Precio neto por unidad de producto puesto en destino incluye los descuentos de ca" & _
            "becera y los portes.")
    Me.LstHistoricoCompras.SetSortDataType(Me.ClHcDestino, "Decimal")
    Me.ClHcDestino.Text = "Precio Ud. Destino"
    Me.ClHcDestino.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClHcDestino.Width = 100
    '
    'LstDetalleCompras
    '
    '
    'LstDetalleCompras.ClDcAlbaran
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcAlbaran, "Identificador del albarán de compra")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcAlbaran, "String")
    Me.ClDcAlbaran.Text = "Albarán"
    '
    'LstDetalleCompras.ClDcFecha
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcFecha, "Fecha de entrada del albarán de compra")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcFecha, "DateTime")
    Me.ClDcFecha.Text = "Fecha"
    Me.ClDcFecha.Width = 80
    '
    'LstDetalleCompras.ClDcUnidades
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcUnidades, "Unidades compradas (en la unidad de medida especificada)")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcUnidades, "Decimal")
    Me.ClDcUnidades.Text = "Unidades"
    Me.ClDcUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleCompras.ClDcPrecio
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcPrecio, "Precio bruto de compra del producto")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcPrecio, "Decimal")
    Me.ClDcPrecio.Text = "Precio"
    Me.ClDcPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClDcPrecio.Width = 80
    '
    'LstDetalleCompras.ClDcDto1
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcDto1, "Porcentaje del primer descuento aplicado en la linea de compra")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcDto1, "Decimal")
    Me.ClDcDto1.Text = "Dto1"
    Me.ClDcDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleCompras.ClDcDto2
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcDto2, "Porcentaje del segundo descuento aplicado en la linea de compra")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcDto2, "Decimal")
    Me.ClDcDto2.Text = "Dto2"
    Me.ClDcDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleCompras.ClDcDto3
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcDto3, "Porcentaje del tercer descuento aplicado en la linea de compra")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcDto3, "Decimal")
    Me.ClDcDto3.Text = "Dto3"
    Me.ClDcDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleCompras.ClDcImporte
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcImporte, "Importe total de la linea de compra (No tiene en cuenta los descuetos de cabecera" & _
            ", impuestos o aplicación de portes)")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcImporte, "Decimal")
    Me.ClDcImporte.Text = "Importe"
    Me.ClDcImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleCompras.ClDcPvpOrigen
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcPvpOrigen, "Precio neto por unidad de producto puesto en origen, incluye los descuentos de ca" & _
            "becera pero no incluye los portes.")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcPvpOrigen, "Decimal")
    Me.ClDcPvpOrigen.Text = "Precio Ud. Origen"
    Me.ClDcPvpOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClDcPvpOrigen.Width = 100
    '
    'LstDetalleCompras.ClDcPvpDestino
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcPvpDestino, "Precio neto por unidad de producto puesto en destino incluye los descuentos de ca" & _
            "becera y los portes.")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcPvpDestino, "Decimal")
    Me.ClDcPvpDestino.Text = "Precio Ud. Destino"
    Me.ClDcPvpDestino.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClDcPvpDestino.Width = 100
    '
    'LstDetalleCompras.ClDcRef
    '
    Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDcRef, "Referencia informada en la cabecera del documento de compra")
    Me.LstDetalleCompras.SetSortDataType(Me.ClDcRef, "String")
    Me.ClDcRef.Text = "Referencia"
    Me.ClDcRef.Width = 80
    '
    'LstHistoricoVentas
    '
    '
    'LstHistoricoVentas.ClHvAlbaran
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvAlbaran, "Identificador del Albarán de Venta o Ticket")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvAlbaran, "String")
    Me.ClHvAlbaran.Text = "Albarán"
    '
    'LstHistoricoVentas.ClHvFecha
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvFecha, "Fecha de emisión del Albarán de venta o Ticket")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvFecha, "DateTime")
    Me.ClHvFecha.Text = "Fecha"
    Me.ClHvFecha.Width = 80
    '
    'LstHistoricoVentas.ClHvCliente
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvCliente, "Identificador del cliente en la base de datos")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvCliente, "String")
    Me.ClHvCliente.Text = "Cliente"
    Me.ClHvCliente.Width = 70
    '
    'LstHistoricoVentas.ClHvNombre
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvNombre, "Nombre Fiscal del cliente")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvNombre, "String")
    Me.ClHvNombre.Text = "Nombre Fiscal"
    Me.ClHvNombre.Width = 211
    '
    'LstHistoricoVentas.ClHvComercial
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvComercial, "Nombre del agente comercial (vendedor) asignado a la venta")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvComercial, "String")
    Me.ClHvComercial.Text = "Vendedor"
    '
    'LstHistoricoVentas.ClHvUnidades
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvUnidades, "Número de unidades vendidas, en la unidad de producto especificada.")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvUnidades, "Decimal")
    Me.ClHvUnidades.Text = "Unidades"
    Me.ClHvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoVentas.ClHvPrecio
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvPrecio, "Precio bruto del producto. No incluye los descuentos ni los impuestos.")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvPrecio, "Decimal")
    Me.ClHvPrecio.Text = "Precio"
    Me.ClHvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClHvPrecio.Width = 80
    '
    'LstHistoricoVentas.ClHvDto1
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDto1, "Porcentaje del primer descuento de la linea de venta")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDto1, "Decimal")
    Me.ClHvDto1.Text = "Dto1"
    Me.ClHvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoVentas.ClHvDto2
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDto2, "Porcentaje del segundo descuento de la linea de venta")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDto2, "Decimal")
    Me.ClHvDto2.Text = "Dto2"
    Me.ClHvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoVentas.ClHvDto3
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDto3, "Porcentaje del tercer descuento de la linea de venta")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDto3, "Decimal")
    Me.ClHvDto3.Text = "Dto3"
    Me.ClHvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstHistoricoVentas.ClHvImporte
    '
    Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvImporte, "Importe total de la linea de venta. No incluye los descuentos en cabcecera.")
    Me.LstHistoricoVentas.SetSortDataType(Me.ClHvImporte, "Decimal")
    Me.ClHvImporte.Text = "Importe"
    Me.ClHvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClHvImporte.Width = 100
    '
    'LstDetalleVentas
    '
    '
    'LstDetalleVentas.ClDvAlbaran
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvAlbaran, "Identificador del Albarán de Venta o Ticket")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvAlbaran, "String")
    Me.ClDvAlbaran.Text = "Albarán"
    '
    'LstDetalleVentas.ClDvFecha
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvFecha, "Fecha de emisión del Albarán de venta o Ticket")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvFecha, "DateTime")
    Me.ClDvFecha.Text = "Fecha"
    Me.ClDvFecha.Width = 80
    '
    'LstDetalleVentas.ClDvUnidades
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvUnidades, "Número de unidades vendidas, en la unidad de producto especificada.")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvUnidades, "Decimal")
    Me.ClDvUnidades.Text = "Unidades"
    Me.ClDvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleVentas.ClDvPrecio
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvPrecio, "Precio bruto del producto. No incluye los descuentos ni los impuestos.")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvPrecio, "Decimal")
    Me.ClDvPrecio.Text = "Precio"
    Me.ClDvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClDvPrecio.Width = 80
    '
    'LstDetalleVentas.ClDvDto1
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto1, "Porcentaje del primer descuento de la linea de venta")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto1, "Decimal")
    Me.ClDvDto1.Text = "Dto1"
    Me.ClDvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleVentas.ClDvDto2
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto2, "Porcentaje del Segundo descuento de la linea de venta")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto2, "Decimal")
    Me.ClDvDto2.Text = "Dto2"
    Me.ClDvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleVentas.ClDvDto3
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto3, "Porcentaje del tercer descuento de la linea de venta")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto3, "Decimal")
    Me.ClDvDto3.Text = "Dto3"
    Me.ClDvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LstDetalleVentas.ClDvImporte
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvImporte, "Importe total de la linea de venta. No incluye los descuentos en cabcecera.")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvImporte, "Decimal")
    Me.ClDvImporte.Text = "Importe"
    Me.ClDvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClDvImporte.Width = 100
    '
    'LstDetalleVentas.ClDvPNeto
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvPNeto, "Precio neto por unidad de producto, incluyendo los descuentos en la cabecera del d" & _
            "ocumento de venta.")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvPNeto, "Decimal")
    Me.ClDvPNeto.Text = "Precio Neto"
    Me.ClDvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClDvPNeto.Width = 100
    '
    'LstDetalleVentas.ClDvReferencia
    '
    Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvReferencia, "Referencia informada en la cabcera del documento de venta")
    Me.LstDetalleVentas.SetSortDataType(Me.ClDvReferencia, "String")
    Me.ClDvReferencia.Text = "Referencia"
    '
    'CLEsCaja
    '
    Me.CLEsCaja.ButtonImage = Nothing
    Me.CLEsCaja.ColumnTitle = "Es Caja"
    Me.CLEsCaja.DataBaseField = ""
    Me.CLEsCaja.DataTable = Nothing
    Me.CLEsCaja.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLEsCaja.DefaultCellStyle.Font = Nothing
    Me.CLEsCaja.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLEsCaja.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLEsCaja.FillWeight = CType(100, Byte)
    Me.CLEsCaja.MaxLenght = 15
    Me.CLEsCaja.Name = "CLEsCaja"
    Me.CLEsCaja.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.CLEsCaja.RelatedForm = Nothing
    Dim DGVCell37 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    DGVCell37.DataTable = Nothing
    DGVCell37.DataValue = CType("", Object)
    DGVCell37.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DGVCell37.ShowButton = False
    Me.CLEsCaja.SummaryCell = DGVCell37
    Me.CLEsCaja.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLEsCaja.SummaryCellStyle.Font = Nothing
    Me.CLEsCaja.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLEsCaja.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLEsCaja.ToolTipText = Nothing
    '
    'CLArticulo
    '
    Me.CLArticulo.ButtonImage = Nothing
    Me.CLArticulo.ColumnTitle = "Artículo"
    Me.CLArticulo.DataBaseField = "Articulo"
    Me.CLArticulo.DataTable = Nothing
    Me.CLArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLArticulo.DefaultCellStyle.Font = Nothing
    Me.CLArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLArticulo.FillWeight = CType(100, Byte)
    Me.CLArticulo.MaxLenght = 15
    Me.CLArticulo.Name = "CLArticulo"
    Me.CLArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.CLArticulo.RelatedForm = Nothing
    Dim DGVCell12 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    DGVCell12.DataTable = Nothing
    DGVCell12.DataValue = CType("", Object)
    DGVCell12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DGVCell12.ShowButton = False
    Me.CLArticulo.SummaryCell = DGVCell12
    Me.CLArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLArticulo.SummaryCellStyle.Font = Nothing
    Me.CLArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLArticulo.ToolTipText = Nothing
    '
    'Articulo
    '
    Me.Articulo.ButtonImage = Nothing
    Me.Articulo.ColumnTitle = "Artículo"
    Me.Articulo.DataBaseField = "Articulo"
    Me.Articulo.DataTable = Nothing
    Me.Articulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.Articulo.DefaultCellStyle.Font = Nothing
    Me.Articulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.Articulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.Articulo.FillWeight = CType(100, Byte)
    Me.Articulo.MaxLenght = 15
    Me.Articulo.Name = "Articulo"
    Me.Articulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.Articulo.RelatedForm = Nothing
    Dim DGVCell32 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    DGVCell32.DataTable = Nothing
    DGVCell32.DataValue = CType("", Object)
    DGVCell32.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DGVCell32.ShowButton = False
    Me.Articulo.SummaryCell = DGVCell32
    Me.Articulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.Articulo.SummaryCellStyle.Font = Nothing
    Me.Articulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.Articulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.Articulo.ToolTipText = Nothing
    '
    'MainTab
    '
    Me.MainTab.Controls.Add(Me.TbGeneral)
    Me.MainTab.Controls.Add(Me.TbConfAdicional)
    Me.MainTab.Controls.Add(Me.TbpObservaciones)
    Me.MainTab.Controls.Add(Me.TbpOtrosDatos)
    Me.MainTab.Controls.Add(Me.TbpDocumentos)
    Me.MainTab.Controls.Add(Me.TbpImages)
    Me.MainTab.Controls.Add(Me.TbExistencias)
    Me.MainTab.Controls.Add(Me.TbHistCompra)
    Me.MainTab.Controls.Add(Me.TbHistVentas)
    Me.MainTab.Controls.Add(Me.TbDiagrama)
    Me.MainTab.Dock = System.Windows.Forms.DockStyle.Fill
    Me.MainTab.Location = New System.Drawing.Point(0, 31)
    Me.MainTab.Name = "MainTab"
    Me.MainTab.SelectedIndex = 0
    Me.MainTab.Size = New System.Drawing.Size(1108, 627)
    Me.MainTab.TabIndex = 1
    '
    'TbGeneral
    '
    Me.TbGeneral.AutoScroll = True
    Me.TbGeneral.AutoScrollMinSize = New System.Drawing.Size(1000, 550)
    Me.TbGeneral.BackColor = System.Drawing.SystemColors.Control
    Me.TbGeneral.Controls.Add(Me.LOGeneral)
    Me.TbGeneral.Location = New System.Drawing.Point(4, 22)
    Me.TbGeneral.Name = "TbGeneral"
    Me.TbGeneral.Padding = New System.Windows.Forms.Padding(3)
    Me.TbGeneral.Size = New System.Drawing.Size(1100, 601)
    Me.TbGeneral.TabIndex = 0
    Me.TbGeneral.Text = "Datos Generales"
    '
    'TbConfAdicional
    '
    Me.TbConfAdicional.AutoScroll = True
    Me.TbConfAdicional.AutoScrollMinSize = New System.Drawing.Size(600, 450)
    Me.TbConfAdicional.BackColor = System.Drawing.SystemColors.Control
    Me.TbConfAdicional.Controls.Add(Me.ConfigTableLayout)
    Me.TbConfAdicional.Location = New System.Drawing.Point(4, 22)
    Me.TbConfAdicional.Name = "TbConfAdicional"
    Me.TbConfAdicional.Padding = New System.Windows.Forms.Padding(3)
    Me.TbConfAdicional.Size = New System.Drawing.Size(1100, 601)
    Me.TbConfAdicional.TabIndex = 1
    Me.TbConfAdicional.Text = "Configuración adicional"
    '
    'ConfigTableLayout
    '
    Me.ConfigTableLayout.ColumnCount = 2
    Me.ConfigTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.ConfigTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.ConfigTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.ConfigTableLayout.Controls.Add(Me.DgvArticAlmacen, 0, 1)
    Me.ConfigTableLayout.Controls.Add(Me.LblArticAlmacen, 0, 0)
    Me.ConfigTableLayout.Controls.Add(Me.LblFidelizacion, 1, 0)
    Me.ConfigTableLayout.Controls.Add(Me.DgvFidelizacion, 1, 1)
    Me.ConfigTableLayout.Controls.Add(Me.LblProvArt, 0, 2)
    Me.ConfigTableLayout.Controls.Add(Me.DgvProvArt, 0, 3)
    Me.ConfigTableLayout.Controls.Add(Me.LstVariantes, 0, 7)
    Me.ConfigTableLayout.Controls.Add(Me.TsVariantes, 0, 6)
    Me.ConfigTableLayout.Controls.Add(Me.LblEtiquetasCliente, 0, 4)
    Me.ConfigTableLayout.Controls.Add(Me.DgvEtiquetasCliente, 0, 5)
    Me.ConfigTableLayout.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ConfigTableLayout.Location = New System.Drawing.Point(3, 3)
    Me.ConfigTableLayout.Name = "ConfigTableLayout"
    Me.ConfigTableLayout.RowCount = 8
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
    Me.ConfigTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.ConfigTableLayout.Size = New System.Drawing.Size(1094, 595)
    Me.ConfigTableLayout.TabIndex = 0
    '
    'DgvArticAlmacen
    '
    Me.DgvArticAlmacen.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvArticAlmacen.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
    Me.DgvArticAlmacen.AlternatingRowsDefaultCellStyle.Font = Nothing
    Me.DgvArticAlmacen.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvArticAlmacen.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvArticAlmacen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.DgvArticAlmacen.Columns.Add(Me.ClAlmacenArticulo)
    Me.DgvArticAlmacen.Columns.Add(Me.ClNombreAlmacen)
    Me.DgvArticAlmacen.Columns.Add(Me.ClUbicacion)
    Me.DgvArticAlmacen.Columns.Add(Me.ClUdsMinimas)
    Me.DgvArticAlmacen.Columns.Add(Me.ClUdsMaximas)
    Me.DgvArticAlmacen.DataTable = Me.TArtAlmacen
    Me.DgvArticAlmacen.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvArticAlmacen.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
    Me.DgvArticAlmacen.DefaultCellStyle.Font = Nothing
    Me.DgvArticAlmacen.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvArticAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvArticAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DgvArticAlmacen.EditorValue = Nothing
    Me.DgvArticAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DgvArticAlmacen.HeaderHeight = 24
    Me.DgvArticAlmacen.Location = New System.Drawing.Point(3, 21)
    Me.DgvArticAlmacen.MarkFormAsModified = True
    Me.DgvArticAlmacen.Name = "DgvArticAlmacen"
    Me.DgvArticAlmacen.ReadOnly = False
    Me.DgvArticAlmacen.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.DgvArticAlmacen.RowsDefaultCellStyle.Font = Nothing
    Me.DgvArticAlmacen.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.DgvArticAlmacen.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.DgvArticAlmacen.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvArticAlmacen.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
    Me.DgvArticAlmacen.RowsEditingCellStyle.Font = Nothing
    Me.DgvArticAlmacen.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvArticAlmacen.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvArticAlmacen.Size = New System.Drawing.Size(541, 123)
    Me.DgvArticAlmacen.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
    Me.DgvArticAlmacen.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DgvArticAlmacen.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
    Me.DgvArticAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.DgvArticAlmacen.TabIndex = 1
    '
    'ClAlmacenArticulo
    '
    Me.ClAlmacenArticulo.AutoFill = True
    Me.ClAlmacenArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
    Me.ClAlmacenArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.ClAlmacenArticulo.ColumnTitle = "Almacén"
    Me.ClAlmacenArticulo.DataBaseField = "Almacen"
    Me.ClAlmacenArticulo.DataTable = Me.TAlmacenes
    Me.ClAlmacenArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClAlmacenArticulo.DefaultCellStyle.Font = Nothing
    Me.ClAlmacenArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClAlmacenArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClAlmacenArticulo.FillWeight = CType(100, Byte)
    Me.ClAlmacenArticulo.IsRequired = True
    Me.ClAlmacenArticulo.MaxLenght = 2
    Me.ClAlmacenArticulo.Name = "ClAlmacenArticulo"
    Me.ClAlmacenArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Dim FieldRelation20 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
    FieldRelation20.FieldName = "Nombre"
    FieldRelation20.RelatedColumn = Me.ClNombreAlmacen
    Me.ClAlmacenArticulo.RelatedFields.Add(FieldRelation20)
    Me.ClAlmacenArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
    Me.ClAlmacenArticulo.ShowButton = True
    Dim DGVCell33 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    DGVCell33.DataTable = Nothing
    DGVCell33.DataValue = CType("", Object)
    DGVCell33.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DGVCell33.ShowButton = False
    Me.ClAlmacenArticulo.SummaryCell = DGVCell33
    Me.ClAlmacenArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClAlmacenArticulo.SummaryCellStyle.Font = Nothing
    Me.ClAlmacenArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClAlmacenArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClAlmacenArticulo.ToolTipText = "Código de Almacén"
    Me.ClAlmacenArticulo.Width = 70
    '
    'TAlmacenes
    '
    Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
    Me.TAlmacenes.QuickMaxRegisters = 30
    Me.TAlmacenes.TableName = "Almacenes"
    '
    'ClUbicacion
    '
    Me.ClUbicacion.ButtonImage = Nothing
    Me.ClUbicacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.ClUbicacion.ColumnTitle = "Ubicación"
    Me.ClUbicacion.DataBaseField = "Ubicacion"
    Me.ClUbicacion.DataTable = Nothing
    Me.ClUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClUbicacion.DefaultCellStyle.Font = Nothing
    Me.ClUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClUbicacion.FillWeight = CType(100, Byte)
    Me.ClUbicacion.MaxLenght = 10
    Me.ClUbicacion.Name = "ClUbicacion"
    Me.ClUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.ClUbicacion.RelatedForm = Nothing
    Dim DGVCell34 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    DGVCell34.DataTable = Nothing
    DGVCell34.DataValue = CType("", Object)
    DGVCell34.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DGVCell34.ShowButton = False
    Me.ClUbicacion.SummaryCell = DGVCell34
    Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClUbicacion.SummaryCellStyle.Font = Nothing
    Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClUbicacion.ToolTipText = "Ubicación en la que se deposita el artículo en este almacén." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Par" & _
        "a los usuarios de ubicación caótica, indica la ubicación por defecto."
    Me.ClUbicacion.Width = 80
    '
    'ClUdsMinimas
    '
    Me.ClUdsMinimas.ButtonImage = Nothing
    Me.ClUdsMinimas.ColumnTitle = "Uds. Mínimas"
    Me.ClUdsMinimas.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
    Me.ClUdsMinimas.DataBaseField = "Minimo"
    Me.ClUdsMinimas.Decimals = CType(0, Byte)
    Me.ClUdsMinimas.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
    Me.ClUdsMinimas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClUdsMinimas.DefaultCellStyle.Font = Nothing
    Me.ClUdsMinimas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClUdsMinimas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClUdsMinimas.FillWeight = CType(100, Byte)
    Me.ClUdsMinimas.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    Me.ClUdsMinimas.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    Me.ClUdsMinimas.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClUdsMinimas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClUdsMinimas.Name = "ClUdsMinimas"
    Dim DGVCell35 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
    DGVCell35.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell35.Decimals = CType(0, Byte)
    DGVCell35.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell35.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    DGVCell35.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell35.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell35.ShowButton = False
    Me.ClUdsMinimas.SummaryCell = DGVCell35
    Me.ClUdsMinimas.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
    Me.ClUdsMinimas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClUdsMinimas.SummaryCellStyle.Font = Nothing
    Me.ClUdsMinimas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClUdsMinimas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClUdsMinimas.ToolTipText = "Unidades Mínimas de producto que debe haber en el almacén indicado"
    Me.ClUdsMinimas.Width = 80
    '
    'ClUdsMaximas
    '
    Me.ClUdsMaximas.ButtonImage = Nothing
    Me.ClUdsMaximas.ColumnTitle = "Uds. Máximas"
    Me.ClUdsMaximas.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
    Me.ClUdsMaximas.DataBaseField = "Maximo"
    Me.ClUdsMaximas.Decimals = CType(0, Byte)
    Me.ClUdsMaximas.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
    Me.ClUdsMaximas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClUdsMaximas.DefaultCellStyle.Font = Nothing
    Me.ClUdsMaximas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClUdsMaximas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClUdsMaximas.FillWeight = CType(100, Byte)
    Me.ClUdsMaximas.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    Me.ClUdsMaximas.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    Me.ClUdsMaximas.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClUdsMaximas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClUdsMaximas.Name = "ClUdsMaximas"
    Dim DGVCell36 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
    DGVCell36.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell36.Decimals = CType(0, Byte)
    DGVCell36.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell36.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    DGVCell36.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell36.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    DGVCell36.ShowButton = False
    Me.ClUdsMaximas.SummaryCell = DGVCell36
    Me.ClUdsMaximas.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
    Me.ClUdsMaximas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClUdsMaximas.SummaryCellStyle.Font = Nothing
    Me.ClUdsMaximas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClUdsMaximas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClUdsMaximas.ToolTipText = "Unidades Máximas de producto que debe haber en el almacén indicado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.ClUdsMaximas.Width = 80
    '
    'TArtAlmacen
    '
    Me.TArtAlmacen.MaxIdLenght = CType(8, Byte)
    Me.TArtAlmacen.QuickMaxRegisters = 30
    Me.TArtAlmacen.TableName = "ArticulosAlmacen"
    '
    'LblArticAlmacen
    '
    Me.LblArticAlmacen.AutoSize = True
    Me.LblArticAlmacen.BackColor = System.Drawing.Color.LightGreen
    Me.LblArticAlmacen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblArticAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblArticAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LblArticAlmacen.ForeColor = System.Drawing.Color.Navy
    Me.LblArticAlmacen.Location = New System.Drawing.Point(3, 0)
    Me.LblArticAlmacen.Name = "LblArticAlmacen"
    Me.LblArticAlmacen.Size = New System.Drawing.Size(541, 18)
    Me.LblArticAlmacen.TabIndex = 0
    Me.LblArticAlmacen.Text = "Configuración del artículo por almacen"
    Me.LblArticAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'LblFidelizacion
    '
    Me.LblFidelizacion.AutoSize = True
    Me.LblFidelizacion.BackColor = System.Drawing.Color.LightGreen
    Me.LblFidelizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblFidelizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblFidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LblFidelizacion.ForeColor = System.Drawing.Color.Navy
    Me.LblFidelizacion.Location = New System.Drawing.Point(550, 0)
    Me.LblFidelizacion.Name = "LblFidelizacion"
    Me.LblFidelizacion.Size = New System.Drawing.Size(541, 18)
    Me.LblFidelizacion.TabIndex = 2
    Me.LblFidelizacion.Text = "Fidelización"
    Me.LblFidelizacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'DgvFidelizacion
    '
    Me.DgvFidelizacion.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvFidelizacion.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
  End Sub

End Class
End Namespace
