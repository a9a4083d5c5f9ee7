Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart7()
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVColumnFieldRelation7 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell23 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVDatePickerCell2 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        '
        'CLDtosDto
        '
        Me.CLDtosDto.ToolTipText = "Porcentaje de descuento que se aplica si coinciden las columnas con las del art" &
    "ículo"
        Me.CLDtosDto.Width = 50
        '
        'ClDtosCaduca
        '
        Me.ClDtosCaduca.ButtonImage = Nothing
        Me.ClDtosCaduca.ColumnTitle = "Caducidad"
        Me.ClDtosCaduca.DataBaseField = "Caduca"
        Me.ClDtosCaduca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.DefaultCellStyle.Font = Nothing
        Me.ClDtosCaduca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.FillWeight = CType(100, Byte)
        Me.ClDtosCaduca.Name = "ClDtosCaduca"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClDtosCaduca.SummaryCell = DGVDatePickerCell1
        Me.ClDtosCaduca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.SummaryCellStyle.Font = Nothing
        Me.ClDtosCaduca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.ToolTipText = "Fecha en la que caduca la oferta de precio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica un" &
    "a fecha se entiende que la oferta no caduca nunca."
        '
        'CtxCopiarCondiciones
        '
        Me.CtxCopiarCondiciones.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CtxCopiarCondiciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopiaCondicionesDeCliente, Me.MnuCopiaCondicionesDeDelegacion, Me.MnuCopiaCondicionesSeparador, Me.MnuCopiaCondicionesExportar})
        Me.CtxCopiarCondiciones.Name = "CtxCopyDtos"
        Me.CtxCopiarCondiciones.Size = New System.Drawing.Size(206, 76)
        '
        'MnuCopiaCondicionesDeCliente
        '
        Me.MnuCopiaCondicionesDeCliente.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopiaCondicionesDeCliente_Agrega, Me.MnuCopiaCondicionesDeCliente_Reemplaza})
        Me.MnuCopiaCondicionesDeCliente.Name = "MnuCopiaCondicionesDeCliente"
        Me.MnuCopiaCondicionesDeCliente.Size = New System.Drawing.Size(205, 22)
        Me.MnuCopiaCondicionesDeCliente.Text = "Copiar desde Cliente"
        '
        'MnuCopiaCondicionesDeCliente_Agrega
        '
        Me.MnuCopiaCondicionesDeCliente_Agrega.Name = "MnuCopiaCondicionesDeCliente_Agrega"
        Me.MnuCopiaCondicionesDeCliente_Agrega.Size = New System.Drawing.Size(206, 22)
        Me.MnuCopiaCondicionesDeCliente_Agrega.Text = "Agregar a la lista actual"
        '
        'MnuCopiaCondicionesDeCliente_Reemplaza
        '
        Me.MnuCopiaCondicionesDeCliente_Reemplaza.Name = "MnuCopiaCondicionesDeCliente_Reemplaza"
        Me.MnuCopiaCondicionesDeCliente_Reemplaza.Size = New System.Drawing.Size(206, 22)
        Me.MnuCopiaCondicionesDeCliente_Reemplaza.Text = "Reemplazar la lista actual"
        '
        'MnuCopiaCondicionesDeDelegacion
        '
        Me.MnuCopiaCondicionesDeDelegacion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopiaCondicionesDeDelegacion_Agrega, Me.MnuCopiaCondicionesDeDelegacion_Reemplaza})
        Me.MnuCopiaCondicionesDeDelegacion.Name = "MnuCopiaCondicionesDeDelegacion"
        Me.MnuCopiaCondicionesDeDelegacion.Size = New System.Drawing.Size(205, 22)
        Me.MnuCopiaCondicionesDeDelegacion.Text = "Copiar desde Delegación"
        '
        'MnuCopiaCondicionesDeDelegacion_Agrega
        '
        Me.MnuCopiaCondicionesDeDelegacion_Agrega.Name = "MnuCopiaCondicionesDeDelegacion_Agrega"
        Me.MnuCopiaCondicionesDeDelegacion_Agrega.Size = New System.Drawing.Size(206, 22)
        Me.MnuCopiaCondicionesDeDelegacion_Agrega.Text = "Agregar a la lista actual"
        '
        'MnuCopiaCondicionesDeDelegacion_Reemplaza
        '
        Me.MnuCopiaCondicionesDeDelegacion_Reemplaza.Name = "MnuCopiaCondicionesDeDelegacion_Reemplaza"
        Me.MnuCopiaCondicionesDeDelegacion_Reemplaza.Size = New System.Drawing.Size(206, 22)
        Me.MnuCopiaCondicionesDeDelegacion_Reemplaza.Text = "Reemplazar la lista actual"
        '
        'MnuCopiaCondicionesSeparador
        '
        Me.MnuCopiaCondicionesSeparador.Name = "MnuCopiaCondicionesSeparador"
        Me.MnuCopiaCondicionesSeparador.Size = New System.Drawing.Size(202, 6)
        '
        'MnuCopiaCondicionesExportar
        '
        Me.MnuCopiaCondicionesExportar.Name = "MnuCopiaCondicionesExportar"
        Me.MnuCopiaCondicionesExportar.Size = New System.Drawing.Size(205, 22)
        Me.MnuCopiaCondicionesExportar.Text = "Exportar datos"
        '
        'TDtosCliente
        '
        Me.TDtosCliente.MaxIdLenght = CType(10, Byte)
        Me.TDtosCliente.QuickMaxRegisters = 30
        Me.TDtosCliente.TableName = "DtosCliente"
        '
        'LblPreciosCliente
        '
        Me.LblPreciosCliente.AutoSize = True
        Me.LblPreciosCliente.BackColor = System.Drawing.Color.LightGreen
        Me.LblPreciosCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPreciosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPreciosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblPreciosCliente.ForeColor = System.Drawing.Color.Navy
        Me.LblPreciosCliente.Location = New System.Drawing.Point(3, 420)
        Me.LblPreciosCliente.Name = "LblPreciosCliente"
        Me.LblPreciosCliente.Size = New System.Drawing.Size(959, 20)
        Me.LblPreciosCliente.TabIndex = 6
        Me.LblPreciosCliente.Text = "Precios especiales por artículo"
        Me.LblPreciosCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvPreciosCliente
        '
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPreciosCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPreciosCliente.Columns.Add(Me.ClArtículosArticulo)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosNombre)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosCantidad)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosPrecio)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosDto)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosCaduca)
        Me.DgvPreciosCliente.ContextMenuStrip = Me.CtxCopiarCondiciones
        Me.DgvPreciosCliente.DataTable = Me.TTarifasCliente
        Me.DgvPreciosCliente.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPreciosCliente.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPreciosCliente.DefaultCellStyle.Font = Nothing
        Me.DgvPreciosCliente.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPreciosCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPreciosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPreciosCliente.EditorValue = Nothing
        Me.DgvPreciosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPreciosCliente.Location = New System.Drawing.Point(3, 443)
        Me.DgvPreciosCliente.MarkFormAsModified = True
        Me.DgvPreciosCliente.Name = "DgvPreciosCliente"
        Me.DgvPreciosCliente.ReadOnly = False
        Me.DgvPreciosCliente.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPreciosCliente.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPreciosCliente.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPreciosCliente.RowsEditingCellStyle.Font = Nothing
        Me.DgvPreciosCliente.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPreciosCliente.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPreciosCliente.Size = New System.Drawing.Size(959, 111)
        Me.DgvPreciosCliente.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPreciosCliente.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPreciosCliente.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPreciosCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.TabIndex = 7
        '
        'ClArtículosArticulo
        '
        Me.ClArtículosArticulo.AutoFill = True
        Me.ClArtículosArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClArtículosArticulo.ColumnTitle = "Artículo"
        Me.ClArtículosArticulo.DataBaseField = "Articulo"
        Me.ClArtículosArticulo.DataTable = Me.TArticulos
        Me.ClArtículosArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArtículosArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.FillWeight = CType(100, Byte)
        Me.ClArtículosArticulo.IsRequired = True
        Me.ClArtículosArticulo.MaxLenght = 15
        Me.ClArtículosArticulo.Name = "ClArtículosArticulo"
        Me.ClArtículosArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation7.FieldName = "Nombre"
        DGVColumnFieldRelation7.RelatedColumn = Me.ClArticulosNombre
        Me.ClArtículosArticulo.RelatedFields.Add(DGVColumnFieldRelation7)
        Me.ClArtículosArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArtículosArticulo.ShowButton = True
        DGVTextBoxCell23.DataTable = Nothing
        DGVTextBoxCell23.DataValue = ""
        DGVTextBoxCell23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell23.ShowButton = False
        Me.ClArtículosArticulo.SummaryCell = DGVTextBoxCell23
        Me.ClArtículosArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArtículosArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.ToolTipText = "Código de artículo al que se aplica el precio o descuento especial"
        Me.ClArtículosArticulo.Width = 120
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = 30
        Me.TArticulos.TableName = "Articulos"
        '
        'ClArticulosCantidad
        '
        Me.ClArticulosCantidad.ButtonImage = Nothing
        Me.ClArticulosCantidad.ColumnTitle = "Cantidad"
        Me.ClArticulosCantidad.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClArticulosCantidad.DataBaseField = "UdsMin"
        Me.ClArticulosCantidad.Decimals = CType(0, Byte)
        Me.ClArticulosCantidad.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosCantidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.DefaultCellStyle.Font = Nothing
        Me.ClArticulosCantidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.FillWeight = CType(100, Byte)
        Me.ClArticulosCantidad.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosCantidad.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosCantidad.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosCantidad.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosCantidad.Name = "ClArticulosCantidad"
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.ClArticulosCantidad.SummaryCell = DgvNumericCell7
        Me.ClArticulosCantidad.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosCantidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.SummaryCellStyle.Font = Nothing
        Me.ClArticulosCantidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.ToolTipText = "Cantidad mínima de venta que debe alcanzar el cliente para acceder a la oferta"
        '
        'ClArticulosPrecio
        '
        Me.ClArticulosPrecio.ButtonImage = Nothing
        Me.ClArticulosPrecio.ColumnTitle = "Precio"
        Me.ClArticulosPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClArticulosPrecio.DataBaseField = "Precio"
        Me.ClArticulosPrecio.Decimals = CType(2, Byte)
        Me.ClArticulosPrecio.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.DefaultCellStyle.Font = Nothing
        Me.ClArticulosPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.FillWeight = CType(100, Byte)
        Me.ClArticulosPrecio.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosPrecio.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosPrecio.Name = "ClArticulosPrecio"
        Me.ClArticulosPrecio.Nullable = True
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(0, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.ShowButton = False
        Me.ClArticulosPrecio.SummaryCell = DgvNumericCell8
        Me.ClArticulosPrecio.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.SummaryCellStyle.Font = Nothing
        Me.ClArticulosPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.ToolTipText = "Indica el precio de la oferta"
        '
        'ClArticulosDto
        '
        Me.ClArticulosDto.ButtonImage = Nothing
        Me.ClArticulosDto.ColumnTitle = "Descuento"
        Me.ClArticulosDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClArticulosDto.DataBaseField = "Dto"
        Me.ClArticulosDto.Decimals = CType(2, Byte)
        Me.ClArticulosDto.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.DefaultCellStyle.Font = Nothing
        Me.ClArticulosDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.FillWeight = CType(100, Byte)
        Me.ClArticulosDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClArticulosDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClArticulosDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosDto.Name = "ClArticulosDto"
        Me.ClArticulosDto.Nullable = True
        DgvNumericCell9.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.Decimals = CType(0, Byte)
        DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell9.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.ShowButton = False
        Me.ClArticulosDto.SummaryCell = DgvNumericCell9
        Me.ClArticulosDto.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.SummaryCellStyle.Font = Nothing
        Me.ClArticulosDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.ToolTipText = "Indica el porcentaje de descuento de la oferta"
        '
        'ClArticulosCaduca
        '
        Me.ClArticulosCaduca.ButtonImage = Nothing
        Me.ClArticulosCaduca.ColumnTitle = "Caducidad"
        Me.ClArticulosCaduca.DataBaseField = "Caduca"
        Me.ClArticulosCaduca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.DefaultCellStyle.Font = Nothing
        Me.ClArticulosCaduca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.FillWeight = CType(100, Byte)
        Me.ClArticulosCaduca.Name = "ClArticulosCaduca"
        DGVDatePickerCell2.DataValue = Nothing
        DGVDatePickerCell2.ShowButton = False
        Me.ClArticulosCaduca.SummaryCell = DGVDatePickerCell2
        Me.ClArticulosCaduca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.SummaryCellStyle.Font = Nothing
        Me.ClArticulosCaduca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.ToolTipText = "Fecha en la que caduca la oferta de precio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica un" &
    "a fecha se entiende que la oferta no caduca nunca."
        '
        'TTarifasCliente
        '
        Me.TTarifasCliente.MaxIdLenght = CType(10, Byte)
        Me.TTarifasCliente.QuickMaxRegisters = 30
        Me.TTarifasCliente.TableName = "TarifasCli"
        '
        'TbgOtrosDatos
        '
        Me.TbgOtrosDatos.AutoScroll = True
        Me.TbgOtrosDatos.AutoScrollMinSize = New System.Drawing.Size(850, 520)
        Me.TbgOtrosDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbgOtrosDatos.Controls.Add(Me.OtrosDatosLayout)
        Me.TbgOtrosDatos.Location = New System.Drawing.Point(4, 22)
        Me.TbgOtrosDatos.Name = "TbgOtrosDatos"
        Me.TbgOtrosDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbgOtrosDatos.Size = New System.Drawing.Size(971, 563)
        Me.TbgOtrosDatos.TabIndex = 2
        Me.TbgOtrosDatos.Text = "Otros datos"
        '
        'OtrosDatosLayout
        '
        Me.OtrosDatosLayout.ColumnCount = 1
        Me.OtrosDatosLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OtrosDatosLayout.Controls.Add(Me.Row21, 0, 1)
        Me.OtrosDatosLayout.Controls.Add(Me.Row23, 0, 4)
        Me.OtrosDatosLayout.Controls.Add(Me.LblCentrosAdministrativos, 0, 3)
        Me.OtrosDatosLayout.Controls.Add(Me.LblPlantillas, 0, 5)
        Me.OtrosDatosLayout.Controls.Add(Me.TableLayoutPanel4, 0, 6)
        Me.OtrosDatosLayout.Controls.Add(Me.Row22, 0, 2)
        Me.OtrosDatosLayout.Controls.Add(Me.LblCuentasContables, 0, 7)
        Me.OtrosDatosLayout.Controls.Add(Me.Row24, 0, 8)
        Me.OtrosDatosLayout.Controls.Add(Me.Row25, 0, 9)
        Me.OtrosDatosLayout.Controls.Add(Me.LblRiesgo, 0, 0)
        Me.OtrosDatosLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OtrosDatosLayout.Location = New System.Drawing.Point(3, 3)
        Me.OtrosDatosLayout.Name = "OtrosDatosLayout"
        Me.OtrosDatosLayout.RowCount = 11
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OtrosDatosLayout.Size = New System.Drawing.Size(965, 557)
        Me.OtrosDatosLayout.TabIndex = 0
        '
        'Row21
        '
        Me.Row21.ColumnCount = 9
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row21.Controls.Add(Me.TxtRiesgoConsumido, 5, 1)
        Me.Row21.Controls.Add(Me.LblRiesgoFecha, 0, 0)
        Me.Row21.Controls.Add(Me.TxtRiesgoConcedido, 3, 1)
        Me.Row21.Controls.Add(Me.LblRiesgoConcedido, 3, 0)
        Me.Row21.Controls.Add(Me.LblRiesgoCompañia, 1, 0)
        Me.Row21.Controls.Add(Me.TxtRiesgoSolicitado, 2, 1)
        Me.Row21.Controls.Add(Me.LblRiesgoSolicitado, 2, 0)
        Me.Row21.Controls.Add(Me.TxtRiesgoAutorizado, 4, 1)
        Me.Row21.Controls.Add(Me.LblRiesgoAutorizado, 4, 0)
        Me.Row21.Controls.Add(Me.LblRiesgoConsumido, 5, 0)
        Me.Row21.Controls.Add(Me.LblRiesgoDisponible, 6, 0)
        Me.Row21.Controls.Add(Me.TxtRiesgoDisponible, 6, 1)
        Me.Row21.Controls.Add(Me.TxtRiesgoFecha, 0, 1)
        Me.Row21.Controls.Add(Me.TxtRiesgoCompañia, 1, 1)
        Me.Row21.Controls.Add(Me.LblRiesgoVcto, 7, 0)
        Me.Row21.Controls.Add(Me.LblRiesgoReferencia, 8, 0)
        Me.Row21.Controls.Add(Me.TxtRiesgoVcto, 7, 1)
        Me.Row21.Controls.Add(Me.TxtRiesgoReferencia, 8, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(0, 20)
        Me.Row21.Margin = New System.Windows.Forms.Padding(0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.Size = New System.Drawing.Size(965, 45)
        Me.Row21.TabIndex = 0
        '
        'TxtRiesgoConsumido
        '
        Me.TxtRiesgoConsumido.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoConsumido.DataBaseField = "RiesgoUtilizado"
        Me.TxtRiesgoConsumido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtRiesgoConsumido.Decimals = CType(2, Byte)
        Me.TxtRiesgoConsumido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoConsumido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoConsumido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoConsumido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoConsumido.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoConsumido.Location = New System.Drawing.Point(555, 21)
        Me.TxtRiesgoConsumido.MaxLength = 9
        Me.TxtRiesgoConsumido.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoConsumido.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoConsumido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoConsumido.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtRiesgoConsumido.Name = "TxtRiesgoConsumido"
        Me.TxtRiesgoConsumido.ReadOnly = True
        Me.TxtRiesgoConsumido.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoConsumido.Size = New System.Drawing.Size(84, 20)
        Me.TxtRiesgoConsumido.TabIndex = 11
        Me.TxtRiesgoConsumido.TabStop = False
        Me.TxtRiesgoConsumido.Text = "0,00"
        Me.TxtRiesgoConsumido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoConsumido, "Riesgo que tiene el cliente consumido en este momento.")
        Me.TxtRiesgoConsumido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblRiesgoFecha
        '
        Me.LblRiesgoFecha.AutoSize = True
        Me.LblRiesgoFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoFecha.Location = New System.Drawing.Point(3, 3)
        Me.LblRiesgoFecha.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoFecha.Name = "LblRiesgoFecha"
        Me.LblRiesgoFecha.Size = New System.Drawing.Size(114, 15)
        Me.LblRiesgoFecha.TabIndex = 0
        Me.LblRiesgoFecha.Text = "Fecha Solicitud"
        Me.LblRiesgoFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRiesgoConcedido
        '
        Me.TxtRiesgoConcedido.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoConcedido.DataBaseField = "RiesgoConcedido"
        Me.TxtRiesgoConcedido.DataBaseValue = Nothing
        Me.TxtRiesgoConcedido.Decimals = CType(0, Byte)
        Me.TxtRiesgoConcedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoConcedido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoConcedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoConcedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoConcedido.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoConcedido.Location = New System.Drawing.Point(375, 21)
        Me.TxtRiesgoConcedido.MaxLength = 9
        Me.TxtRiesgoConcedido.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoConcedido.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoConcedido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoConcedido.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoConcedido.Name = "TxtRiesgoConcedido"
        Me.TxtRiesgoConcedido.Nullable = True
        Me.TxtRiesgoConcedido.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoConcedido.Size = New System.Drawing.Size(84, 20)
        Me.TxtRiesgoConcedido.TabIndex = 7
        Me.TxtRiesgoConcedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoConcedido, "Importe que finalmente concede la compañía")
        Me.TxtRiesgoConcedido.Value = Nothing
        '
        'LblRiesgoConcedido
        '
        Me.LblRiesgoConcedido.AutoSize = True
        Me.LblRiesgoConcedido.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoConcedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoConcedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoConcedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoConcedido.Location = New System.Drawing.Point(375, 3)
        Me.LblRiesgoConcedido.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoConcedido.Name = "LblRiesgoConcedido"
        Me.LblRiesgoConcedido.Size = New System.Drawing.Size(84, 15)
        Me.LblRiesgoConcedido.TabIndex = 6
        Me.LblRiesgoConcedido.Text = "Concedido"
        Me.LblRiesgoConcedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoCompañia
        '
        Me.LblRiesgoCompañia.AutoSize = True
        Me.LblRiesgoCompañia.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoCompañia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoCompañia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoCompañia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoCompañia.Location = New System.Drawing.Point(123, 3)
        Me.LblRiesgoCompañia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoCompañia.Name = "LblRiesgoCompañia"
        Me.LblRiesgoCompañia.Size = New System.Drawing.Size(156, 15)
        Me.LblRiesgoCompañia.TabIndex = 2
        Me.LblRiesgoCompañia.Text = "Compañía"
        Me.LblRiesgoCompañia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRiesgoSolicitado
        '
        Me.TxtRiesgoSolicitado.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoSolicitado.DataBaseField = "RiesgoSolicitado"
        Me.TxtRiesgoSolicitado.DataBaseValue = Nothing
        Me.TxtRiesgoSolicitado.Decimals = CType(0, Byte)
        Me.TxtRiesgoSolicitado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoSolicitado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoSolicitado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoSolicitado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoSolicitado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoSolicitado.Location = New System.Drawing.Point(285, 21)
        Me.TxtRiesgoSolicitado.MaxLength = 9
        Me.TxtRiesgoSolicitado.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoSolicitado.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoSolicitado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoSolicitado.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoSolicitado.Name = "TxtRiesgoSolicitado"
        Me.TxtRiesgoSolicitado.Nullable = True
        Me.TxtRiesgoSolicitado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoSolicitado.Size = New System.Drawing.Size(84, 20)
        Me.TxtRiesgoSolicitado.TabIndex = 5
        Me.TxtRiesgoSolicitado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoSolicitado, "Importe del riesgo solicitado a la compañía")
        Me.TxtRiesgoSolicitado.Value = Nothing
        '
        'LblRiesgoSolicitado
        '
        Me.LblRiesgoSolicitado.AutoSize = True
        Me.LblRiesgoSolicitado.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoSolicitado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoSolicitado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoSolicitado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoSolicitado.Location = New System.Drawing.Point(285, 3)
        Me.LblRiesgoSolicitado.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoSolicitado.Name = "LblRiesgoSolicitado"
        Me.LblRiesgoSolicitado.Size = New System.Drawing.Size(84, 15)
        Me.LblRiesgoSolicitado.TabIndex = 4
        Me.LblRiesgoSolicitado.Text = "Solicitado"
        Me.LblRiesgoSolicitado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRiesgoAutorizado
        '
        Me.TxtRiesgoAutorizado.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoAutorizado.DataBaseField = "RiesgoAutorizado"
        Me.TxtRiesgoAutorizado.DataBaseValue = Nothing
        Me.TxtRiesgoAutorizado.Decimals = CType(0, Byte)
        Me.TxtRiesgoAutorizado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoAutorizado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoAutorizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoAutorizado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoAutorizado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoAutorizado.Location = New System.Drawing.Point(465, 21)
        Me.TxtRiesgoAutorizado.MaxLength = 9
        Me.TxtRiesgoAutorizado.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoAutorizado.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoAutorizado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoAutorizado.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoAutorizado.Name = "TxtRiesgoAutorizado"
        Me.TxtRiesgoAutorizado.Nullable = True
        Me.TxtRiesgoAutorizado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoAutorizado.Size = New System.Drawing.Size(84, 20)
        Me.TxtRiesgoAutorizado.TabIndex = 9
        Me.TxtRiesgoAutorizado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoAutorizado, "Importe del riesgo que se autoriza para su uso en la aplicación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ADVERENCIA" &
    ": Este importe limitará la emisión de documentos de venta al cliente.")
        Me.TxtRiesgoAutorizado.Value = Nothing
        '
        'LblRiesgoAutorizado
        '
        Me.LblRiesgoAutorizado.AutoSize = True
        Me.LblRiesgoAutorizado.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoAutorizado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoAutorizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoAutorizado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoAutorizado.Location = New System.Drawing.Point(465, 3)
        Me.LblRiesgoAutorizado.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoAutorizado.Name = "LblRiesgoAutorizado"
        Me.LblRiesgoAutorizado.Size = New System.Drawing.Size(84, 15)
        Me.LblRiesgoAutorizado.TabIndex = 8
        Me.LblRiesgoAutorizado.Text = "Autorizado"
        Me.LblRiesgoAutorizado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoConsumido
        '
        Me.LblRiesgoConsumido.AutoSize = True
        Me.LblRiesgoConsumido.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoConsumido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoConsumido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoConsumido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoConsumido.Location = New System.Drawing.Point(555, 3)
        Me.LblRiesgoConsumido.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoConsumido.Name = "LblRiesgoConsumido"
        Me.LblRiesgoConsumido.Size = New System.Drawing.Size(84, 15)
        Me.LblRiesgoConsumido.TabIndex = 10
        Me.LblRiesgoConsumido.Text = "Consumido"
        Me.LblRiesgoConsumido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoDisponible
        '
        Me.LblRiesgoDisponible.AutoSize = True
        Me.LblRiesgoDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoDisponible.Location = New System.Drawing.Point(645, 3)
        Me.LblRiesgoDisponible.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRiesgoDisponible.Name = "LblRiesgoDisponible"
        Me.LblRiesgoDisponible.Size = New System.Drawing.Size(84, 15)
        Me.LblRiesgoDisponible.TabIndex = 12
        Me.LblRiesgoDisponible.Text = " Disponible"
        Me.LblRiesgoDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRiesgoDisponible
        '
        Me.TxtRiesgoDisponible.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.DataBaseField = "RiesgoDisponible"
        Me.TxtRiesgoDisponible.DataBaseValue = Nothing
        Me.TxtRiesgoDisponible.Decimals = CType(2, Byte)
        Me.TxtRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoDisponible.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoDisponible.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoDisponible.Location = New System.Drawing.Point(645, 21)
        Me.TxtRiesgoDisponible.MaxLength = 9
        Me.TxtRiesgoDisponible.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoDisponible.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoDisponible.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoDisponible.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoDisponible.Name = "TxtRiesgoDisponible"
        Me.TxtRiesgoDisponible.Nullable = True
        Me.TxtRiesgoDisponible.ReadOnly = True
        Me.TxtRiesgoDisponible.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.Size = New System.Drawing.Size(84, 20)
        Me.TxtRiesgoDisponible.TabIndex = 13
        Me.TxtRiesgoDisponible.TabStop = False
        Me.TxtRiesgoDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoDisponible, "Riesgo que tiene disponible para su uso el cliente en este momento")
        Me.TxtRiesgoDisponible.Value = Nothing
        '
        'TxtRiesgoFecha
        '
        Me.TxtRiesgoFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRiesgoFecha.DataBaseField = "RiesgoFecha"
        Me.TxtRiesgoFecha.DateValue = Nothing
        Me.TxtRiesgoFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoFecha.DropDownHeight = 1
        Me.TxtRiesgoFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRiesgoFecha.IntegralHeight = False
        Me.TxtRiesgoFecha.Location = New System.Drawing.Point(3, 21)
        Me.TxtRiesgoFecha.Name = "TxtRiesgoFecha"
        Me.TxtRiesgoFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtRiesgoFecha.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoFecha, "Fecha en la que se solicita el riesgo a la Compañía de Riesgo")
        '
        'TxtRiesgoCompañia
        '
        Me.TxtRiesgoCompañia.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoCompañia.ContentType = CType(3, Pribeza.WinForms.DbContentType)
        Me.TxtRiesgoCompañia.DataBaseField = "RiesgoCompañia"
        Me.TxtRiesgoCompañia.DataBaseValue = Nothing
        Me.TxtRiesgoCompañia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoCompañia.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.TxtRiesgoCompañia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtRiesgoCompañia.EnableClear = True
        Me.TxtRiesgoCompañia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRiesgoCompañia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoCompañia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoCompañia.Location = New System.Drawing.Point(123, 21)
        Me.TxtRiesgoCompañia.MaxLength = 3
        Me.TxtRiesgoCompañia.Name = "TxtRiesgoCompañia"
        Me.TxtRiesgoCompañia.RelatedForm = GetType(FrmCompañiaRiesgo)
        Me.TxtRiesgoCompañia.Size = New System.Drawing.Size(156, 21)
        Me.TxtRiesgoCompañia.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoCompañia, "Indica la compaía de riesgo con la cual se tiene firmado el riesgo del cliente")
        '
        'LblRiesgoVcto
        '
        Me.LblRiesgoVcto.AutoSize = True
        Me.LblRiesgoVcto.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoVcto.Location = New System.Drawing.Point(735, 0)
        Me.LblRiesgoVcto.Name = "LblRiesgoVcto"
        Me.LblRiesgoVcto.Size = New System.Drawing.Size(64, 18)
        Me.LblRiesgoVcto.TabIndex = 14
        Me.LblRiesgoVcto.Text = "Dias Vcto"
        Me.LblRiesgoVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoReferencia
        '
        Me.LblRiesgoReferencia.AutoSize = True
        Me.LblRiesgoReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoReferencia.Location = New System.Drawing.Point(805, 0)
        Me.LblRiesgoReferencia.Name = "LblRiesgoReferencia"
        Me.LblRiesgoReferencia.Size = New System.Drawing.Size(157, 18)
        Me.LblRiesgoReferencia.TabIndex = 16
        Me.LblRiesgoReferencia.Text = "Referencia"
        Me.LblRiesgoReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRiesgoVcto
        '
        Me.TxtRiesgoVcto.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoVcto.DataBaseField = "RiesgoDiasVcto"
        Me.TxtRiesgoVcto.DataBaseValue = Nothing
        Me.TxtRiesgoVcto.Decimals = CType(0, Byte)
        Me.TxtRiesgoVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoVcto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoVcto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoVcto.Location = New System.Drawing.Point(735, 21)
        Me.TxtRiesgoVcto.MaxLength = 3
        Me.TxtRiesgoVcto.MaxRecommendedValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtRiesgoVcto.Maxvalue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtRiesgoVcto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoVcto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoVcto.Name = "TxtRiesgoVcto"
        Me.TxtRiesgoVcto.Nullable = True
        Me.TxtRiesgoVcto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoVcto.Size = New System.Drawing.Size(64, 20)
        Me.TxtRiesgoVcto.TabIndex = 15
        Me.TxtRiesgoVcto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRiesgoVcto, "Máximo número de días que permite la compañía para la forma de pago del cliente.")
        Me.TxtRiesgoVcto.Value = Nothing
        '
        'TxtRiesgoReferencia
        '
        Me.TxtRiesgoReferencia.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoReferencia.DataBaseField = "RiesgoReferencia"
        Me.TxtRiesgoReferencia.DataBaseValue = ""
        Me.TxtRiesgoReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoReferencia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRiesgoReferencia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoReferencia.Location = New System.Drawing.Point(805, 21)
        Me.TxtRiesgoReferencia.MaxLength = 40
        Me.TxtRiesgoReferencia.Name = "TxtRiesgoReferencia"
        Me.TxtRiesgoReferencia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoReferencia.RelatedForm = Nothing
    End Sub

End Class
End Namespace
