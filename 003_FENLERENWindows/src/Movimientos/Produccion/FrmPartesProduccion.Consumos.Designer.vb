Namespace Movimientos.Produccion
Partial Class FrmPartesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPartesProduccion))
        '
        'ClSuUnidades
        '
        Me.ClSuUnidades.FillWeight = CType(100, Byte)
        Me.ClSuUnidades.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSuUnidades.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSuUnidades.MinimumWidth = 60
        Me.ClSuUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSuUnidades.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClSuUnidades.Name = "ClSuUnidades"
        Me.ClSuUnidades.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClSuUnidades.SummaryCell = DgvNumericCell1
        Me.ClSuUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSuUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSuUnidades.SummaryCellStyle.Font = Nothing
        Me.ClSuUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSuUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSuUnidades.ToolTipText = "Unidades SubProducidas"
        Me.ClSuUnidades.Width = 60
        '
        'ClSuCoste
        '
        Me.ClSuCoste.ButtonImage = Nothing
        Me.ClSuCoste.ColumnTitle = "Coste"
        Me.ClSuCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClSuCoste.DataBaseField = "Coste"
        Me.ClSuCoste.Decimals = CType(4, Byte)
        Me.ClSuCoste.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSuCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSuCoste.DefaultCellStyle.Font = Nothing
        Me.ClSuCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSuCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSuCoste.FillWeight = CType(100, Byte)
        Me.ClSuCoste.MaxRangeValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.ClSuCoste.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.ClSuCoste.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSuCoste.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.ClSuCoste.Name = "ClSuCoste"
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClSuCoste.SummaryCell = DgvNumericCell2
        Me.ClSuCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSuCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSuCoste.SummaryCellStyle.Font = Nothing
        Me.ClSuCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSuCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSuCoste.ToolTipText = "Precio de Coste Unitario"
        Me.ClSuCoste.Visible = False
        '
        'ClSuTotal
        '
        Me.ClSuTotal.ButtonImage = Nothing
        Me.ClSuTotal.ColumnTitle = "Total"
        Me.ClSuTotal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClSuTotal.DataBaseField = Nothing
        Me.ClSuTotal.Decimals = CType(2, Byte)
        Me.ClSuTotal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSuTotal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSuTotal.DefaultCellStyle.Font = Nothing
        Me.ClSuTotal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSuTotal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSuTotal.FillWeight = CType(100, Byte)
        Me.ClSuTotal.MaxRangeValue = New Decimal(New Integer() {-1530494976, 232830, 0, 0})
        Me.ClSuTotal.MaxValue = New Decimal(New Integer() {276447232, 23283, 0, 0})
        Me.ClSuTotal.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSuTotal.MinValue = New Decimal(New Integer() {-1530494976, 232830, 0, -2147483648})
        Me.ClSuTotal.Name = "ClSuTotal"
        Me.ClSuTotal.ReadOnly = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClSuTotal.SummaryCell = DgvNumericCell3
        Me.ClSuTotal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSuTotal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSuTotal.SummaryCellStyle.Font = Nothing
        Me.ClSuTotal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSuTotal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSuTotal.ToolTipText = "Importe total de Línea"
        Me.ClSuTotal.Visible = False
        '
        'TSubProductos
        '
        Me.TSubProductos.MaxIdLenght = CType(10, Byte)
        Me.TSubProductos.QuickMaxRegisters = CType(30, Short)
        Me.TSubProductos.TableName = "SubProductosProduccion"
        '
        'LblConsumos
        '
        Me.LblConsumos.AutoSize = True
        Me.LblConsumos.BackColor = System.Drawing.Color.LightGreen
        Me.LblConsumos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblConsumos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblConsumos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblConsumos.ForeColor = System.Drawing.Color.Navy
        Me.LblConsumos.Location = New System.Drawing.Point(3, 0)
        Me.LblConsumos.Name = "LblConsumos"
        Me.LblConsumos.Size = New System.Drawing.Size(1149, 20)
        Me.LblConsumos.TabIndex = 0
        Me.LblConsumos.Text = "Consumos de producción"
        Me.LblConsumos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGVConsumos
        '
        Me.DGVConsumos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVConsumos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Gradient
        Me.DGVConsumos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVConsumos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVConsumos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVConsumos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVConsumos.Columns.Add(Me.ClCoArticulo)
        Me.DGVConsumos.Columns.Add(Me.ClCoDescripcionArticulos)
        Me.DGVConsumos.Columns.Add(Me.ClCoVariante)
        Me.DGVConsumos.Columns.Add(Me.ClCoDescripcionVariante)
        Me.DGVConsumos.Columns.Add(Me.ClCoAlmacen)
        Me.DGVConsumos.Columns.Add(Me.ClCoDescripcionAlmacen)
        Me.DGVConsumos.Columns.Add(Me.ClCoUndMedida)
        Me.DGVConsumos.Columns.Add(Me.ClCoLote)
        Me.DGVConsumos.Columns.Add(Me.ClCoCaducidad)
        Me.DGVConsumos.Columns.Add(Me.ClCoUbicacion)
        Me.DGVConsumos.Columns.Add(Me.ClCoUnidades)
        Me.DGVConsumos.Columns.Add(Me.ClCoCoste)
        Me.DGVConsumos.Columns.Add(Me.ClCoTotal)
        Me.DGVConsumos.Columns.Add(Me.ClCoOrden)
        Me.DGVConsumos.DataTable = Me.TConsumos
        Me.DGVConsumos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVConsumos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Gradient
        Me.DGVConsumos.DefaultCellStyle.Font = Nothing
        Me.DGVConsumos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVConsumos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVConsumos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVConsumos.EditorValue = Nothing
        Me.DGVConsumos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVConsumos.Location = New System.Drawing.Point(3, 23)
        Me.DGVConsumos.MarkFormAsModified = True
        Me.DGVConsumos.Name = "DGVConsumos"
        Me.DGVConsumos.ReadOnly = False
        Me.DGVConsumos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVConsumos.RowsDefaultCellStyle.Font = Nothing
        Me.DGVConsumos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVConsumos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVConsumos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVConsumos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DGVConsumos.RowsEditingCellStyle.Font = Nothing
        Me.DGVConsumos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVConsumos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVConsumos.Size = New System.Drawing.Size(1149, 208)
        Me.DGVConsumos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVConsumos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVConsumos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVConsumos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVConsumos.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.DGVConsumos, "Artículos Consumidos en el parte")
        '
        'ClCoArticulo
        '
        Me.ClCoArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCoArticulo.ColumnTitle = "Artículo"
        Me.ClCoArticulo.DataBaseField = "Articulo"
        Me.ClCoArticulo.DataTable = Me.TCOArticulos
        Me.ClCoArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoArticulo.DefaultCellStyle.Font = Nothing
        Me.ClCoArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoArticulo.FillWeight = CType(100, Byte)
        Me.ClCoArticulo.IsRequired = True
        Me.ClCoArticulo.MinimumWidth = 100
        Me.ClCoArticulo.Name = "ClCoArticulo"
        Me.ClCoArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClCoDescripcionArticulos
        Me.ClCoArticulo.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClCoArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClCoArticulo.ShowButton = True
        Me.ClCoArticulo.ShowSummaryCell = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClCoArticulo.SummaryCell = DGVTextBoxCell1
        Me.ClCoArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoArticulo.SummaryCellStyle.Font = Nothing
        Me.ClCoArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoArticulo.ToolTipText = "Artículo Consumido en la producción"
        '
        'TCOArticulos
        '
        Me.TCOArticulos.FixedLenght = False
        Me.TCOArticulos.MaxIdLenght = CType(0, Byte)
        Me.TCOArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TCOArticulos.TableName = "Articulos"
        '
        'ClCoVariante
        '
        Me.ClCoVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCoVariante.ColumnTitle = "Variante"
        Me.ClCoVariante.DataBaseField = "Variante"
        Me.ClCoVariante.DataTable = Me.TCOVariantes
        Me.ClCoVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoVariante.DefaultCellStyle.Font = Nothing
        Me.ClCoVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoVariante.FillWeight = CType(100, Byte)
        Me.ClCoVariante.MinimumWidth = 10
        Me.ClCoVariante.Name = "ClCoVariante"
        Me.ClCoVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClCoDescripcionVariante
        Me.ClCoVariante.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClCoVariante.RelatedForm = Nothing
        Me.ClCoVariante.ShowButton = True
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClCoVariante.SummaryCell = DGVTextBoxCell2
        Me.ClCoVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoVariante.SummaryCellStyle.Font = Nothing
        Me.ClCoVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoVariante.ToolTipText = Nothing
        Me.ClCoVariante.Width = 60
        '
        'TCOVariantes
        '
        Me.TCOVariantes.MaxIdLenght = CType(4, Byte)
        Me.TCOVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TCOVariantes.TableName = "Variantes"
        '
        'ClCoAlmacen
        '
        Me.ClCoAlmacen.AutoFill = True
        Me.ClCoAlmacen.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCoAlmacen.ColumnTitle = "Almacén"
        Me.ClCoAlmacen.DataBaseField = "Almacen"
        Me.ClCoAlmacen.DataTable = Me.TCOAlmacenes
        Me.ClCoAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClCoAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoAlmacen.FillWeight = CType(100, Byte)
        Me.ClCoAlmacen.IsRequired = True
        Me.ClCoAlmacen.MaxLenght = 2
        Me.ClCoAlmacen.Name = "ClCoAlmacen"
        Me.ClCoAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation3.FieldName = "Nombre"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClCoDescripcionAlmacen
        Me.ClCoAlmacen.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClCoAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.ClCoAlmacen.ShowButton = True
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClCoAlmacen.SummaryCell = DGVTextBoxCell3
        Me.ClCoAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClCoAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoAlmacen.ToolTipText = "Código de Almacén"
        Me.ClCoAlmacen.Width = 70
        '
        'TCOAlmacenes
        '
        Me.TCOAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TCOAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TCOAlmacenes.TableName = "Almacenes"
        '
        'ClCoUndMedida
        '
        Me.ClCoUndMedida.ButtonImage = Nothing
        Me.ClCoUndMedida.ColumnTitle = "Und. Medida"
        Me.ClCoUndMedida.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
        Me.ClCoUndMedida.DataBaseField = "UndMedida"
        Me.ClCoUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClCoUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClCoUndMedida.FillWeight = CType(100, Byte)
        Me.ClCoUndMedida.IsRequired = True
        Me.ClCoUndMedida.Name = "ClCoUndMedida"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClCoUndMedida.SummaryCell = DGVComboBoxCell1
        Me.ClCoUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClCoUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoUndMedida.ToolTipText = "Unidad de Medida"
        '
        'ClCoLote
        '
        Me.ClCoLote.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCoLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCoLote.ColumnTitle = "Lote"
        Me.ClCoLote.DataBaseField = "Lote"
        Me.ClCoLote.DataTable = Nothing
        Me.ClCoLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoLote.DefaultCellStyle.Font = Nothing
        Me.ClCoLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoLote.FillWeight = CType(100, Byte)
        Me.ClCoLote.MaxLenght = 25
        Me.ClCoLote.MinimumWidth = 100
        Me.ClCoLote.Name = "ClCoLote"
        Me.ClCoLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCoLote.RelatedForm = Nothing
        Me.ClCoLote.ShowButton = True
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClCoLote.SummaryCell = DGVTextBoxCell4
        Me.ClCoLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoLote.SummaryCellStyle.Font = Nothing
        Me.ClCoLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoLote.ToolTipText = "Indica el número de serie o de lote del producto"
        '
        'ClCoCaducidad
        '
        Me.ClCoCaducidad.ButtonImage = Nothing
        Me.ClCoCaducidad.ColumnTitle = "Caducidad"
        Me.ClCoCaducidad.DataBaseField = Nothing
        Me.ClCoCaducidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoCaducidad.DefaultCellStyle.Font = Nothing
        Me.ClCoCaducidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoCaducidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoCaducidad.FillWeight = CType(100, Byte)
        Me.ClCoCaducidad.Name = "ClCoCaducidad"
        Me.ClCoCaducidad.ReadOnly = True
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClCoCaducidad.SummaryCell = DGVDatePickerCell1
        Me.ClCoCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCoCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoCaducidad.ToolTipText = "Caducidad del Lote"
        '
        'ClCoUbicacion
        '
        Me.ClCoUbicacion.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCoUbicacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCoUbicacion.ColumnTitle = "Ubicación"
        Me.ClCoUbicacion.DataBaseField = "Ubicacion"
        Me.ClCoUbicacion.DataTable = Nothing
        Me.ClCoUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoUbicacion.DefaultCellStyle.Font = Nothing
        Me.ClCoUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoUbicacion.FillWeight = CType(100, Byte)
        Me.ClCoUbicacion.MaxLenght = 10
        Me.ClCoUbicacion.MinimumWidth = 80
        Me.ClCoUbicacion.Name = "ClCoUbicacion"
        Me.ClCoUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCoUbicacion.RelatedForm = Nothing
        Me.ClCoUbicacion.ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClCoUbicacion.SummaryCell = DGVTextBoxCell5
        Me.ClCoUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoUbicacion.SummaryCellStyle.Font = Nothing
        Me.ClCoUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoUbicacion.ToolTipText = "Ubicación"
        Me.ClCoUbicacion.Width = 80
        '
        'ClCoUnidades
        '
        Me.ClCoUnidades.ButtonImage = Nothing
        Me.ClCoUnidades.ColumnTitle = "Unidades"
        Me.ClCoUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCoUnidades.DataBaseField = "Unidades"
        Me.ClCoUnidades.Decimals = CType(3, Byte)
        Me.ClCoUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoUnidades.DefaultCellStyle.Font = Nothing
        Me.ClCoUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoUnidades.FillWeight = CType(100, Byte)
        Me.ClCoUnidades.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClCoUnidades.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClCoUnidades.MinimumWidth = 60
        Me.ClCoUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoUnidades.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClCoUnidades.Name = "ClCoUnidades"
        Me.ClCoUnidades.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.ShowButton = False
        Me.ClCoUnidades.SummaryCell = DgvNumericCell4
        Me.ClCoUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoUnidades.SummaryCellStyle.Font = Nothing
        Me.ClCoUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoUnidades.ToolTipText = "Unidades"
        Me.ClCoUnidades.Width = 60
        '
        'ClCoCoste
        '
        Me.ClCoCoste.ButtonImage = Nothing
        Me.ClCoCoste.ColumnTitle = "Coste"
        Me.ClCoCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCoCoste.DataBaseField = "Coste"
        Me.ClCoCoste.Decimals = CType(4, Byte)
        Me.ClCoCoste.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoCoste.DefaultCellStyle.Font = Nothing
        Me.ClCoCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoCoste.FillWeight = CType(100, Byte)
        Me.ClCoCoste.MaxRangeValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.ClCoCoste.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.ClCoCoste.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoCoste.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.ClCoCoste.Name = "ClCoCoste"
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.ClCoCoste.SummaryCell = DgvNumericCell5
        Me.ClCoCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoCoste.SummaryCellStyle.Font = Nothing
        Me.ClCoCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoCoste.ToolTipText = "Precio de Coste Unitario"
        '
        'ClCoTotal
        '
        Me.ClCoTotal.ButtonImage = Nothing
        Me.ClCoTotal.ColumnTitle = "Total"
        Me.ClCoTotal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCoTotal.DataBaseField = Nothing
        Me.ClCoTotal.Decimals = CType(2, Byte)
        Me.ClCoTotal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoTotal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoTotal.DefaultCellStyle.Font = Nothing
        Me.ClCoTotal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoTotal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoTotal.FillWeight = CType(100, Byte)
        Me.ClCoTotal.MaxRangeValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClCoTotal.MaxValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClCoTotal.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoTotal.MinValue = New Decimal(New Integer() {1410065408, 2, 0, -2147483648})
        Me.ClCoTotal.Name = "ClCoTotal"
        Me.ClCoTotal.ReadOnly = True
        Me.ClCoTotal.ShowSummaryCell = True
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        Me.ClCoTotal.SummaryCell = DgvNumericCell6
        Me.ClCoTotal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoTotal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoTotal.SummaryCellStyle.Font = Nothing
        Me.ClCoTotal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoTotal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoTotal.ToolTipText = "Importe total de la línea"
        '
        'ClCoOrden
        '
        Me.ClCoOrden.ButtonImage = Nothing
        Me.ClCoOrden.ColumnTitle = "DgvTextBoxColumn1"
        Me.ClCoOrden.DataBaseField = "Orden"
        Me.ClCoOrden.DataTable = Nothing
        Me.ClCoOrden.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoOrden.DefaultCellStyle.Font = Nothing
        Me.ClCoOrden.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoOrden.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoOrden.FillWeight = CType(100, Byte)
        Me.ClCoOrden.IsRequired = True
        Me.ClCoOrden.Name = "ClCoOrden"
        Me.ClCoOrden.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCoOrden.RelatedForm = Nothing
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClCoOrden.SummaryCell = DGVTextBoxCell6
        Me.ClCoOrden.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoOrden.SummaryCellStyle.Font = Nothing
        Me.ClCoOrden.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoOrden.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoOrden.ToolTipText = Nothing
        Me.ClCoOrden.Visible = False
        '
        'TConsumos
        '
        Me.TConsumos.MaxIdLenght = CType(10, Byte)
        Me.TConsumos.QuickMaxRegisters = CType(30, Short)
        Me.TConsumos.TableName = "ConsumosPartesProduccion"
        '
        'LblSubProductos
        '
        Me.LblSubProductos.AutoSize = True
        Me.LblSubProductos.BackColor = System.Drawing.Color.LightGreen
        Me.LblSubProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSubProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSubProductos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblSubProductos.ForeColor = System.Drawing.Color.Navy
        Me.LblSubProductos.Location = New System.Drawing.Point(3, 234)
        Me.LblSubProductos.Name = "LblSubProductos"
        Me.LblSubProductos.Size = New System.Drawing.Size(1149, 20)
        Me.LblSubProductos.TabIndex = 2
        Me.LblSubProductos.Text = "SubProductos"
        Me.LblSubProductos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbDocumentos
        '
        Me.TbDocumentos.BackColor = System.Drawing.SystemColors.Control
        Me.TbDocumentos.Controls.Add(Me.DocumentControl)
        Me.TbDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.TbDocumentos.Name = "TbDocumentos"
        Me.TbDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbDocumentos.Size = New System.Drawing.Size(1161, 475)
        Me.TbDocumentos.TabIndex = 1
        Me.TbDocumentos.Text = "Documentos"
        '
        'DocumentControl
        '
        Me.DocumentControl.DataBaseField = "ParteProduccion"
        Me.DocumentControl.DataBaseKey = Nothing
        Me.DocumentControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl.Location = New System.Drawing.Point(3, 3)
        Me.DocumentControl.Name = "DocumentControl"
        Me.DocumentControl.Size = New System.Drawing.Size(1155, 469)
        Me.DocumentControl.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.DocumentControl, "Documentos asociados al parte de producción")
        '
        'TPartesProduccion
        '
        Me.TPartesProduccion.EnsureUpdate = True
        Me.TPartesProduccion.MaxIdLenght = CType(10, Byte)
        Me.TPartesProduccion.QuickMaxRegisters = CType(30, Short)
        Me.TPartesProduccion.TableName = "PartesProduccion"
        '
        'TCOUndMedidas
        '
        Me.TCOUndMedidas.MaxIdLenght = CType(2, Byte)
        Me.TCOUndMedidas.QuickMaxRegisters = CType(30, Short)
        Me.TCOUndMedidas.TableName = "UnidMedidas"
        '
        'TSUUndMedidas
        '
        Me.TSUUndMedidas.MaxIdLenght = CType(2, Byte)
        Me.TSUUndMedidas.QuickMaxRegisters = CType(30, Short)
        Me.TSUUndMedidas.TableName = "UnidMedidas"
        '
        'FrmPartesProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1169, 532)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TPartesProduccion
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.MinimumSize = New System.Drawing.Size(1185, 570)
        Me.Name = "FrmPartesProduccion"
        Me.Text = "Partes de Producción"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbGeneral.ResumeLayout(False)
        Me.MainTableLayout.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.GroupDatosOrdenProduccion.ResumeLayout(False)
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        Me.Row06.ResumeLayout(False)
        Me.Row06.PerformLayout()
        Me.PnInvisibleDeApoyo.ResumeLayout(False)
        Me.PnInvisibleDeApoyo.PerformLayout()
        Me.TbConsumos.ResumeLayout(False)
        Me.TbLConsumos.ResumeLayout(False)
        Me.TbLConsumos.PerformLayout()
        CType(Me.DGVSubProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVConsumos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbDocumentos.ResumeLayout(False)
        CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
