Namespace Movimientos.Compras
Partial Class FrmAlbaranesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlbaranesCompra))
        Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvColumnFieldRelation8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell16 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVTextBoxCell18 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell19 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        DGVTextBoxCell15.DataTable = Nothing
        DGVTextBoxCell15.DataValue = ""
        DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell15.ShowButton = False
        Me.ClVariante.SummaryCell = DGVTextBoxCell15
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
        Me.ClAlmacen.ButtonImage = CType(resources.GetObject("ClAlmacen.ButtonImage"), System.Drawing.Image)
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
        DgvColumnFieldRelation8.FieldName = "Nombre"
        DgvColumnFieldRelation8.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(DgvColumnFieldRelation8)
        Me.ClAlmacen.RelatedForm = Nothing
        Me.ClAlmacen.ShowButton = True
        DGVTextBoxCell16.DataTable = Nothing
        DGVTextBoxCell16.DataValue = ""
        DGVTextBoxCell16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell16.ShowButton = False
        Me.ClAlmacen.SummaryCell = DGVTextBoxCell16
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
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClUndMedida.SummaryCell = DGVComboBoxCell1
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la compra"
        Me.ClUndMedida.Width = 150
        Me.ClLote.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClLote.ColumnTitle = "Serie/Lote"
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
        DGVTextBoxCell17.DataTable = Nothing
        DGVTextBoxCell17.DataValue = ""
        DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell17.ShowButton = False
        Me.ClLote.SummaryCell = DGVTextBoxCell17
        Me.ClLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.Font = Nothing
        Me.ClLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.ToolTipText = "Indica el número de serie o de lote del producto"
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
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClCaducidad.SummaryCell = DGVDatePickerCell1
        Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.ToolTipText = "Indica la fecha de caducidad del producto"
        Me.ClCaducidad.Width = 80
        Me.ClUbicacion.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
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
        Me.ClUbicacion.MinimumWidth = 80
        Me.ClUbicacion.Name = "ClUbicacion"
        Me.ClUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacion.RelatedForm = Nothing
        Me.ClUbicacion.ShowButton = True
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        Me.ClUbicacion.SummaryCell = DGVTextBoxCell18
        Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.Font = Nothing
        Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.ToolTipText = "Ubicación donde se depositan las nuevas unidades en el almacén"
        Me.ClUbicacion.Width = 80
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
        Me.ClUds.MinimumWidth = 60
        Me.ClUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUds.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClUds.Name = "ClUds"
        Me.ClUds.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClUds.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell1.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DgvNumericCell1.ShowButton = False
        Me.ClUds.SummaryCell = DgvNumericCell1
        Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de Compra"
        Me.ClUds.Width = 60
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio Compra"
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
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell2
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de compra sin IVA"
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
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClDto1.SummaryCell = DgvNumericCell3
        Me.ClDto1.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.Font = Nothing
        Me.ClDto1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.ToolTipText = "Porcentaje de descuento sobre la compra"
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
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.ShowButton = False
        Me.ClDto2.SummaryCell = DgvNumericCell4
        Me.ClDto2.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto2.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.Font = Nothing
        Me.ClDto2.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto2.ToolTipText = "Porcentaje de descuento sobre la compra"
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
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.ClDto3.SummaryCell = DgvNumericCell5
        Me.ClDto3.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.Font = Nothing
        Me.ClDto3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.ToolTipText = "Porcentaje de descuento sobre la compra"
        Me.ClDto3.Width = 50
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
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(2, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell6.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell6
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe de la linea de compra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(unidades * pre" &
    "cio) - descuentos"
        Me.ClImporte.Width = 120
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
        DGVTextBoxCell19.DataTable = Nothing
        DGVTextBoxCell19.DataValue = ""
        DGVTextBoxCell19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell19.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell19
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "Código de IVA de la compra"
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
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell7
        Me.ClNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Importe neto de la linea de compra"
        Me.ClNeto.Visible = False
        Me.ClPorte.ButtonImage = Nothing
        Me.ClPorte.ColumnTitle = "Parte proporcional de los portes"
        Me.ClPorte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPorte.DataBaseField = "Porte"
        Me.ClPorte.Decimals = CType(2, Byte)
        Me.ClPorte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPorte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPorte.DefaultCellStyle.Font = Nothing
        Me.ClPorte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPorte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPorte.FillWeight = CType(100, Byte)
        Me.ClPorte.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPorte.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPorte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPorte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPorte.Name = "ClPorte"
        Me.ClPorte.ReadOnly = True
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(0, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.ShowButton = False
        Me.ClPorte.SummaryCell = DgvNumericCell8
        Me.ClPorte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPorte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPorte.SummaryCellStyle.Font = Nothing
        Me.ClPorte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPorte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPorte.ToolTipText = Nothing
        Me.ClPorte.Visible = False
        Me.TLAlbCompra.MaxIdLenght = CType(10, Byte)
        Me.TLAlbCompra.QuickMaxRegisters = CType(30, Short)
        Me.TLAlbCompra.TableName = "LineasAlbaranesCompra"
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
        Me.LayoutTotales.Location = New System.Drawing.Point(6, 457)
        Me.LayoutTotales.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LayoutTotales.Name = "LayoutTotales"
        Me.LayoutTotales.RowCount = 2
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutTotales.Size = New System.Drawing.Size(1110, 45)
        Me.LayoutTotales.TabIndex = 3
        '
        'TxtTotalPortes
        '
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
        Me.TxtTotalPortes.Location = New System.Drawing.Point(474, 21)
        Me.TxtTotalPortes.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTotalPortes.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotalPortes.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTotalPortes.Name = "TxtTotalPortes"
        Me.TxtTotalPortes.ReadOnly = True
        Me.TxtTotalPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Size = New System.Drawing.Size(88, 20)
        Me.TxtTotalPortes.TabIndex = 11
        Me.TxtTotalPortes.TabStop = False
        Me.TxtTotalPortes.Text = "0,00"
        Me.TxtTotalPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotalPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTotalPortes
        '
        Me.LblTotalPortes.AutoSize = True
        Me.LblTotalPortes.BackColor = System.Drawing.Color.LightBlue
        Me.LblTotalPortes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTotalPortes.ForeColor = System.Drawing.Color.Navy
        Me.LblTotalPortes.Location = New System.Drawing.Point(474, 3)
        Me.LblTotalPortes.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblTotalPortes.Name = "LblTotalPortes"
        Me.LblTotalPortes.Size = New System.Drawing.Size(88, 18)
        Me.LblTotalPortes.TabIndex = 10
        Me.LblTotalPortes.Text = "Portes"
        Me.LblTotalPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBruto
        '
        Me.LblBruto.AutoSize = True
        Me.LblBruto.BackColor = System.Drawing.Color.LightBlue
        Me.LblBruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBruto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBruto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblBruto.ForeColor = System.Drawing.Color.Navy
        Me.LblBruto.Location = New System.Drawing.Point(0, 3)
        Me.LblBruto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBruto.Name = "LblBruto"
        Me.LblBruto.Size = New System.Drawing.Size(122, 18)
        Me.LblBruto.TabIndex = 0
        Me.LblBruto.Text = "Importe Bruto"
        Me.LblBruto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBruto
        '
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
        Me.TxtBruto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBruto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBruto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBruto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtBruto.Name = "TxtBruto"
        Me.TxtBruto.ReadOnly = True
        Me.TxtBruto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBruto.Size = New System.Drawing.Size(122, 20)
        Me.TxtBruto.TabIndex = 1
        Me.TxtBruto.TabStop = False
        Me.TxtBruto.Text = "0,00"
        Me.TxtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBruto, "Importe bruto de la compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los " &
        "descuentos general y de pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incl" &
        "uye los Gastos Financieros ni los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los impuestos.")
        Me.TxtBruto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpDtoGen
        '
        Me.LblImpDtoGen.AutoSize = True
        Me.LblImpDtoGen.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpDtoGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpDtoGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpDtoGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpDtoGen.ForeColor = System.Drawing.Color.Navy
        Me.LblImpDtoGen.Location = New System.Drawing.Point(122, 3)
        Me.LblImpDtoGen.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoGen.Name = "LblImpDtoGen"
        Me.LblImpDtoGen.Size = New System.Drawing.Size(88, 18)
        Me.LblImpDtoGen.TabIndex = 2
        Me.LblImpDtoGen.Text = "Dto. General"
        Me.LblImpDtoGen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpDtoGen
        '
        Me.TxtImpDtoGen.BackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpDtoGen.DataBaseField = "TotalDtoGen"
        Me.TxtImpDtoGen.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpDtoGen.Decimals = CType(2, Byte)
        Me.TxtImpDtoGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpDtoGen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpDtoGen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpDtoGen.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpDtoGen.Location = New System.Drawing.Point(122, 21)
        Me.TxtImpDtoGen.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoGen.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoGen.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoGen.Name = "TxtImpDtoGen"
        Me.TxtImpDtoGen.ReadOnly = True
        Me.TxtImpDtoGen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Size = New System.Drawing.Size(88, 20)
        Me.TxtImpDtoGen.TabIndex = 3
        Me.TxtImpDtoGen.TabStop = False
        Me.TxtImpDtoGen.Text = "0,00"
        Me.TxtImpDtoGen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoGen, "Importe del descuento general aplicado al importe Bruto.")
        Me.TxtImpDtoGen.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpDtoPp
        '
        Me.LblImpDtoPp.AutoSize = True
        Me.LblImpDtoPp.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpDtoPp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpDtoPp.ForeColor = System.Drawing.Color.Navy
        Me.LblImpDtoPp.Location = New System.Drawing.Point(210, 3)
        Me.LblImpDtoPp.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoPp.Name = "LblImpDtoPp"
        Me.LblImpDtoPp.Size = New System.Drawing.Size(88, 18)
        Me.LblImpDtoPp.TabIndex = 4
        Me.LblImpDtoPp.Text = "Dto. P. p."
        Me.LblImpDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpDtoPp
        '
        Me.TxtImpDtoPp.BackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpDtoPp.DataBaseField = "TotalDtoPP"
        Me.TxtImpDtoPp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpDtoPp.Decimals = CType(2, Byte)
        Me.TxtImpDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpDtoPp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpDtoPp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpDtoPp.Location = New System.Drawing.Point(210, 21)
        Me.TxtImpDtoPp.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoPp.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoPp.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoPp.Name = "TxtImpDtoPp"
        Me.TxtImpDtoPp.ReadOnly = True
        Me.TxtImpDtoPp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Size = New System.Drawing.Size(88, 20)
        Me.TxtImpDtoPp.TabIndex = 5
        Me.TxtImpDtoPp.TabStop = False
        Me.TxtImpDtoPp.Text = "0,00"
        Me.TxtImpDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoPp, "Importe del descuento por pronto pago aplicado al importe bruto - descuento gener" &
        "al.")
        Me.TxtImpDtoPp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblLiquido
        '
        Me.LblLiquido.AutoSize = True
        Me.LblLiquido.BackColor = System.Drawing.Color.LightBlue
        Me.LblLiquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblLiquido.ForeColor = System.Drawing.Color.Navy
        Me.LblLiquido.Location = New System.Drawing.Point(959, 3)
        Me.LblLiquido.Margin = New System.Windows.Forms.Padding(0, 3, 1, 0)
        Me.LblLiquido.Name = "LblLiquido"
        Me.LblLiquido.Size = New System.Drawing.Size(150, 18)
        Me.LblLiquido.TabIndex = 20
        Me.LblLiquido.Text = "Importe Líquido"
        Me.LblLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpGasFinan
        '
        Me.TxtImpGasFinan.BackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpGasFinan.DataBaseField = "TotalGasFinan"
        Me.TxtImpGasFinan.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpGasFinan.Decimals = CType(2, Byte)
        Me.TxtImpGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpGasFinan.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpGasFinan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpGasFinan.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpGasFinan.Location = New System.Drawing.Point(562, 21)
        Me.TxtImpGasFinan.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpGasFinan.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpGasFinan.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpGasFinan.Name = "TxtImpGasFinan"
        Me.TxtImpGasFinan.ReadOnly = True
        Me.TxtImpGasFinan.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Size = New System.Drawing.Size(88, 20)
        Me.TxtImpGasFinan.TabIndex = 13
        Me.TxtImpGasFinan.TabStop = False
        Me.TxtImpGasFinan.Text = "0,00"
        Me.TxtImpGasFinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpGasFinan, "Importe de los gastos finacieros aplicados al importe bruto menos los dDescuentos")
        Me.TxtImpGasFinan.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpGasFinan
        '
        Me.LblImpGasFinan.AutoSize = True
        Me.LblImpGasFinan.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpGasFinan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
End Class
End Namespace
