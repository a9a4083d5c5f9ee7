Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        CmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBanco.EnableClear = True
        Me.CmbBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbBanco.Location = New System.Drawing.Point(257, 21)
        Me.CmbBanco.MaxLength = 4
        Me.CmbBanco.Name = "CmbBanco"
        Me.CmbBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.CmbBanco.Size = New System.Drawing.Size(225, 21)
        Me.CmbBanco.TabIndex = 3
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SolidThin
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClNombreArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClUds)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto1)
        Me.DgvArticulos.Columns.Add(Me.ClDto2)
        Me.DgvArticulos.Columns.Add(Me.ClDto3)
        Me.DgvArticulos.Columns.Add(Me.ClMrgNeto)
        Me.DgvArticulos.Columns.Add(Me.ClMrgPmp)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClCoste)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLPresupuestos
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SolidThin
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
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.[Set]
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1136, 293)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículo del Presupuesto")
        Me.ClArticulo.ButtonImage = My.Resources.Resources.Magnify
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
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        Dim DGVTextBoxCell17 As New Pribeza.WinForms.DGVTextBoxCell
        DGVTextBoxCell17.DataTable = Nothing
        DGVTextBoxCell17.DataValue = ""
        DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell17.ShowButton = False
        Me.ClArticulo.SummaryCell = DGVTextBoxCell17
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de artículo"
        Me.ClArticulo.Width = 120
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.SearchKey = "Ventas"
        Me.TArticulos.TableName = "Articulos"
        Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
        Me.ClNombreArticulo.MinimumWidth = 200
        Me.ClNombreArticulo.Name = "ClNombreArticulo"
        Me.ClNombreArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreArticulo.ReadOnly = True
        Me.ClNombreArticulo.RelatedForm = Nothing
        Me.ClNombreArticulo.ShowSummaryCell = True
        Dim DGVTextBoxCell18 As New Pribeza.WinForms.DGVTextBoxCell
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DGVTextBoxCell18
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo"
        Me.ClNombreArticulo.Width = 200
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = My.Resources.Resources.Magnify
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
        Dim DGVColumnFieldRelation2 As New Pribeza.WinForms.DGVColumnFieldRelation
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        Dim DGVTextBoxCell19 As New Pribeza.WinForms.DGVTextBoxCell
        DGVTextBoxCell19.DataTable = Nothing
        DGVTextBoxCell19.DataValue = ""
        DGVTextBoxCell19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell19.ShowButton = False
        Me.ClVariante.SummaryCell = DGVTextBoxCell19
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante de artículo"
        Me.ClVariante.Width = 70
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        Me.ClAlmacen.AutoFill = True
        Me.ClAlmacen.ButtonImage = My.Resources.Resources.Magnify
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
        Dim DGVColumnFieldRelation3 As New Pribeza.WinForms.DGVColumnFieldRelation
        DGVColumnFieldRelation3.FieldName = "Nombre"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClAlmacen.RelatedForm = Nothing
        Me.ClAlmacen.ShowButton = True
        Dim DGVTextBoxCell20 As New Pribeza.WinForms.DGVTextBoxCell
        DGVTextBoxCell20.DataTable = Nothing
        DGVTextBoxCell20.DataValue = ""
        DGVTextBoxCell20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell20.ShowButton = False
        Me.ClAlmacen.SummaryCell = DGVTextBoxCell20
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = Nothing
        Me.ClAlmacen.Width = 65
        Me.TLAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TLAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TLAlmacenes.TableName = "Almacenes"
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medidad"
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
        Dim DGVComboBoxCell3 As New Pribeza.WinForms.DGVComboBoxCell
        DGVComboBoxCell3.DataValue = ""
        DGVComboBoxCell3.ShowButton = False
        Me.ClUndMedida.SummaryCell = DGVComboBoxCell3
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
        Me.ClUndMedida.Width = 150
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
        Dim DgvNumericCell16 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell16.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell16.Decimals = CType(0, Byte)
        DgvNumericCell16.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell16.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell16.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell16.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell16.ShowButton = False
        Me.ClUds.SummaryCell = DgvNumericCell16
        Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de venta"
        Me.ClUds.Width = 80
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio Venta"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(4, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        Me.ClPrecio.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        Dim DgvNumericCell17 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell17.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell17.Decimals = CType(0, Byte)
        DgvNumericCell17.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell17.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell17.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell17.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell17.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell17
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de venta sin iva"
        Me.ClPrecio.Width = 90
        Me.ClDto1.ButtonImage = Nothing
        Me.ClDto1.ColumnTitle = "%Dto 1"
        Me.ClDto1.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto1.DataBaseField = "Dto1"
        Me.ClDto1.Decimals = CType(2, Byte)
        Me.ClDto1.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto1.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.DefaultCellStyle.Font = Nothing
        Me.ClDto1.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.FillWeight = CType(100, Byte)
        Me.ClDto1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto1.Name = "ClDto1"
        Me.ClDto1.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        Dim DgvNumericCell18 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell18.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell18.Decimals = CType(0, Byte)
        DgvNumericCell18.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell18.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell18.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell18.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell18.ShowButton = False
        Me.ClDto1.SummaryCell = DgvNumericCell18
        Me.ClDto1.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.Font = Nothing
        Me.ClDto1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto1.Width = 50
        Me.ClDto2.ButtonImage = Nothing
        Me.ClDto2.ColumnTitle = "%Dto 2"
        Me.ClDto2.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto2.DataBaseField = "Dto2"
        Me.ClDto2.Decimals = CType(2, Byte)
        Me.ClDto2.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto2.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto2.DefaultCellStyle.Font = Nothing
        Me.ClDto2.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto2.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto2.FillWeight = CType(100, Byte)
        Me.ClDto2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto2.Name = "ClDto2"
        Me.ClDto2.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        Dim DgvNumericCell19 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell19.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.Decimals = CType(0, Byte)
        DgvNumericCell19.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell19.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.ShowButton = False
        Me.ClDto2.SummaryCell = DgvNumericCell19
        Me.ClDto2.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto2.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.Font = Nothing
        Me.ClDto2.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto2.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto2.Width = 50
        Me.ClDto3.ButtonImage = Nothing
        Me.ClDto3.ColumnTitle = "%Dto 3"
        Me.ClDto3.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto3.DataBaseField = "Dto3"
        Me.ClDto3.Decimals = CType(2, Byte)
        Me.ClDto3.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto3.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.DefaultCellStyle.Font = Nothing
        Me.ClDto3.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.FillWeight = CType(100, Byte)
        Me.ClDto3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto3.Name = "ClDto3"
        Me.ClDto3.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        Dim DgvNumericCell20 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell20.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.Decimals = CType(0, Byte)
        DgvNumericCell20.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell20.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.ShowButton = False
        Me.ClDto3.SummaryCell = DgvNumericCell20
        Me.ClDto3.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.Font = Nothing
        Me.ClDto3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto3.Width = 50
        Me.ClMrgNeto.ButtonImage = Nothing
        Me.ClMrgNeto.ColumnTitle = "% Mrg. Neto"
        Me.ClMrgNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgNeto.DataBaseField = Nothing
        Me.ClMrgNeto.Decimals = CType(2, Byte)
        Me.ClMrgNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.Font = Nothing
        Me.ClMrgNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.FillWeight = CType(80, Byte)
        Me.ClMrgNeto.MaxRangeValue = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.ClMrgNeto.MaxValue = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.ClMrgNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgNeto.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.ClMrgNeto.Name = "ClMrgNeto"
        Me.ClMrgNeto.ReadOnly = True
        Dim DgvNumericCell21 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell21.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.Decimals = CType(0, Byte)
        DgvNumericCell21.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell21.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell21.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.ShowButton = False
        Me.ClMrgNeto.SummaryCell = DgvNumericCell21
        Me.ClMrgNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.Font = Nothing
        Me.ClMrgNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.ToolTipText = "Margen de beneficio aplicado sobre el Precio NETO"
        Me.ClMrgNeto.Visible = False
        Me.ClMrgNeto.Width = 80
        Me.ClMrgPmp.ButtonImage = Nothing
        Me.ClMrgPmp.ColumnTitle = "% Mrg. Pmp"
        Me.ClMrgPmp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgPmp.DataBaseField = Nothing
        Me.ClMrgPmp.Decimals = CType(2, Byte)
        Me.ClMrgPmp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgPmp.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.Font = Nothing
        Me.ClMrgPmp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.FillWeight = CType(80, Byte)
        Me.ClMrgPmp.MaxRangeValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.ClMrgPmp.MaxValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.ClMrgPmp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgPmp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClMrgPmp.Name = "ClMrgPmp"
        Me.ClMrgPmp.ReadOnly = True
        Dim DgvNumericCell22 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell22.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.Decimals = CType(0, Byte)
        DgvNumericCell22.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell22.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell22.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.ShowButton = False
        Me.ClMrgPmp.SummaryCell = DgvNumericCell22
        Me.ClMrgPmp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgPmp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.Font = Nothing
        Me.ClMrgPmp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.ToolTipText = "Margen de beneficio aplicado sobre el Precio Medio Ponderado"
        Me.ClMrgPmp.Visible = False
        Me.ClMrgPmp.Width = 80
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClImporte.ReadOnly = True
        Me.ClImporte.ShowSummaryCell = True
        Dim DgvNumericCell23 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell23.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell23.Decimals = CType(2, Byte)
        DgvNumericCell23.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell23.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell23.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell23.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell23.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell23
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe de la linea de venta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Unidades * precio) - descuentos"
        Me.ClImporte.Width = 120
        Me.ClCoste.ButtonImage = Nothing
        Me.ClCoste.ColumnTitle = "Coste"
        Me.ClCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCoste.DataBaseField = "Coste"
        Me.ClCoste.Decimals = CType(6, Byte)
        Me.ClCoste.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.Font = Nothing
        Me.ClCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.FillWeight = CType(100, Byte)
        Me.ClCoste.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClCoste.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClCoste.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoste.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoste.Name = "ClCoste"
        Me.ClCoste.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        Me.ClCoste.ReadOnly = True
        Dim DgvNumericCell24 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell24.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.Decimals = CType(0, Byte)
        DgvNumericCell24.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell24.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.ShowButton = False
        Me.ClCoste.SummaryCell = DgvNumericCell24
        Me.ClCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.SummaryCellStyle.Font = Nothing
        Me.ClCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.ToolTipText = "Coste unitario del artículo en el momento de la venta"
        Me.ClCoste.Visible = False
        Me.ClCoste.Width = 87
        Me.ClIVA.ButtonImage = Nothing
        Me.ClIVA.ColumnTitle = "Iva"
        Me.ClIVA.DataBaseField = "Iva"
        Me.ClIVA.DataTable = Nothing
        Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.Font = Nothing
        Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.FillWeight = CType(100, Byte)
        Me.ClIVA.MaxLenght = 32767
        Me.ClIVA.Name = "ClIVA"
        Me.ClIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIVA.RelatedForm = Nothing
        Dim DGVTextBoxCell21 As New Pribeza.WinForms.DGVTextBoxCell
        DGVTextBoxCell21.DataTable = Nothing
        DGVTextBoxCell21.DataValue = ""
        DGVTextBoxCell21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell21.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell21
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "Código de IVA de la venta"
        Me.ClIVA.Visible = False
        Me.ClIVA.Width = 73
        Me.ClNeto.ButtonImage = Nothing
        Me.ClNeto.ColumnTitle = "Importe Neto"
        Me.ClNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClNeto.DataBaseField = "Neto"
        Me.ClNeto.Decimals = CType(2, Byte)
        Me.ClNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.Font = Nothing
        Me.ClNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.FillWeight = CType(100, Byte)
        Me.ClNeto.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNeto.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNeto.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClNeto.Name = "ClNeto"
        Dim DgvNumericCell25 As New Pribeza.WinForms.DgvNumericCell
        DgvNumericCell25.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.Decimals = CType(0, Byte)
        DgvNumericCell25.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell25.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell25
        Me.ClNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Importe neto de la linea de venta"
        Me.ClNeto.Visible = False
        Me.TLPresupuestos.MaxIdLenght = CType(10, Byte)
        Me.TLPresupuestos.QuickMaxRegisters = CType(30, Short)
        Me.TLPresupuestos.TableName = "LineasPresupuestos"
        Me.LayoutTotales.ColumnCount = 11
        Me.MainLayout.SetColumnSpan(Me.LayoutTotales, 2)
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.LayoutTotales.Controls.Add(Me.TxtTotalPortes, 5, 1)
        Me.LayoutTotales.Controls.Add(Me.LblTotalPortes, 5, 0)
        Me.LayoutTotales.Controls.Add(Me.LblBruto, 0, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtBruto, 0, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpDtoGen, 1, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpDtoGen, 1, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpDtoPp, 2, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpDtoPp, 2, 1)
        Me.LayoutTotales.Controls.Add(Me.LblLiquido, 10, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpGasFinan, 6, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpGasFinan, 6, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpuestosEspeciales, 4, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpuestosEspeciales, 4, 0)
        Me.LayoutTotales.Controls.Add(Me.LblImporteNeto, 7, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtimporteNeto, 7, 1)
        Me.LayoutTotales.Controls.Add(Me.TxtImpuestos, 8, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpuestos, 8, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImporteIRPF, 9, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImporteIRPF, 9, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpRappel, 3, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpRappel, 3, 0)
        Me.LayoutTotales.Controls.Add(Me.Panel1, 10, 1)
        Me.LayoutTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutTotales.Location = New System.Drawing.Point(6, 488)
        Me.LayoutTotales.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LayoutTotales.Name = "LayoutTotales"
        Me.LayoutTotales.RowCount = 2
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutTotales.Size = New System.Drawing.Size(1136, 45)
        Me.LayoutTotales.TabIndex = 3
        Me.TxtTotalPortes.BackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalPortes.DataBaseField = ""
        Me.TxtTotalPortes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotalPortes.Decimals = CType(2, Byte)
        Me.TxtTotalPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotalPortes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotalPortes.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtTotalPortes.Location = New System.Drawing.Point(484, 21)
        Me.TxtTotalPortes.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTotalPortes.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotalPortes.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTotalPortes.Name = "TxtTotalPortes"
        Me.TxtTotalPortes.ReadOnly = True
        Me.TxtTotalPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Size = New System.Drawing.Size(90, 20)
        Me.TxtTotalPortes.TabIndex = 11
        Me.TxtTotalPortes.TabStop = False
        Me.TxtTotalPortes.Text = "0,00"
        Me.TxtTotalPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotalPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.LblTotalPortes.AutoSize = True
        Me.LblTotalPortes.BackColor = System.Drawing.Color.LightBlue
        Me.LblTotalPortes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTotalPortes.ForeColor = System.Drawing.Color.Navy
        Me.LblTotalPortes.Location = New System.Drawing.Point(484, 3)
        Me.LblTotalPortes.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblTotalPortes.Name = "LblTotalPortes"
        Me.LblTotalPortes.Size = New System.Drawing.Size(90, 18)
        Me.LblTotalPortes.TabIndex = 10
        Me.LblTotalPortes.Text = "Portes"
        Me.LblTotalPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblBruto.AutoSize = True
        Me.LblBruto.BackColor = System.Drawing.Color.LightBlue
        Me.LblBruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBruto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBruto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblBruto.ForeColor = System.Drawing.Color.Navy
        Me.LblBruto.Location = New System.Drawing.Point(0, 3)
        Me.LblBruto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBruto.Name = "LblBruto"
        Me.LblBruto.Size = New System.Drawing.Size(124, 18)
        Me.LblBruto.TabIndex = 0
        Me.LblBruto.Text = "Importe Bruto"
        Me.LblBruto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtBruto.BackColor = System.Drawing.Color.Empty
        Me.TxtBruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBruto.DataBaseField = "Bruto"
        Me.TxtBruto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBruto.Decimals = CType(2, Byte)
        Me.TxtBruto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBruto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBruto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBruto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBruto.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBruto.Location = New System.Drawing.Point(0, 21)
        Me.TxtBruto.Margin = New System.Windows.Forms.Padding(0)
    End Sub
End Class
End Namespace
