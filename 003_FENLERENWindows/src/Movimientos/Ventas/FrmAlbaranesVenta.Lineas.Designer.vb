Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart7()
        Dim DgvNumericCell26 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell27 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell28 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell29 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell30 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell31 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell32 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell33 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell34 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell35 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVTextBoxCell12 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell36 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvCheckBoxCell4 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell
        Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Me.ClUds.Width = 79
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
        DgvNumericCell26.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell26.Decimals = CType(0, Byte)
        DgvNumericCell26.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell26.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell26.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell26.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell26.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell26
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de venta sin iva"
        Me.ClPrecio.Width = 90
        Me.ClPrecioConIVA.ButtonImage = Nothing
        Me.ClPrecioConIVA.ColumnTitle = "Precio Venta"
        Me.ClPrecioConIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecioConIVA.DataBaseField = "PrecioConIVA"
        Me.ClPrecioConIVA.Decimals = CType(4, Byte)
        Me.ClPrecioConIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecioConIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecioConIVA.DefaultCellStyle.Font = Nothing
        Me.ClPrecioConIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecioConIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecioConIVA.FillWeight = CType(100, Byte)
        Me.ClPrecioConIVA.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecioConIVA.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecioConIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecioConIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecioConIVA.Name = "ClPrecioConIVA"
        Me.ClPrecioConIVA.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell27.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell27.Decimals = CType(0, Byte)
        DgvNumericCell27.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell27.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell27.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell27.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell27.ShowButton = False
        Me.ClPrecioConIVA.SummaryCell = DgvNumericCell27
        Me.ClPrecioConIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecioConIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecioConIVA.SummaryCellStyle.Font = Nothing
        Me.ClPrecioConIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecioConIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecioConIVA.ToolTipText = "Precio de venta CON el iva incluido"
        Me.ClPrecioConIVA.Visible = False
        Me.ClPrecioConIVA.Width = 90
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
        DgvNumericCell28.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell28.Decimals = CType(0, Byte)
        DgvNumericCell28.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell28.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell28.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell28.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell28.ShowButton = False
        Me.ClDto1.SummaryCell = DgvNumericCell28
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
        DgvNumericCell29.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.Decimals = CType(0, Byte)
        DgvNumericCell29.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell29.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell29.ShowButton = False
        Me.ClDto2.SummaryCell = DgvNumericCell29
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
        DgvNumericCell30.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell30.Decimals = CType(0, Byte)
        DgvNumericCell30.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell30.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell30.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell30.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell30.ShowButton = False
        Me.ClDto3.SummaryCell = DgvNumericCell30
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
        Me.ClMrgNeto.DataBaseField = ""
        Me.ClMrgNeto.Decimals = CType(2, Byte)
        Me.ClMrgNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.Font = Nothing
        Me.ClMrgNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.FillWeight = CType(80, Byte)
        Me.ClMrgNeto.MaxRangeValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClMrgNeto.MaxValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClMrgNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgNeto.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.ClMrgNeto.Name = "ClMrgNeto"
        Me.ClMrgNeto.ReadOnly = True
        DgvNumericCell31.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell31.Decimals = CType(0, Byte)
        DgvNumericCell31.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell31.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell31.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell31.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell31.ShowButton = False
        Me.ClMrgNeto.SummaryCell = DgvNumericCell31
        Me.ClMrgNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.Font = Nothing
        Me.ClMrgNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.ToolTipText = "Margen de beneficio aplicado sobre el Precio NETO."
        Me.ClMrgNeto.Width = 80
        Me.ClMrgPmp.ButtonImage = Nothing
        Me.ClMrgPmp.ColumnTitle = "% Mrg Coste"
        Me.ClMrgPmp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgPmp.DataBaseField = ""
        Me.ClMrgPmp.Decimals = CType(2, Byte)
        Me.ClMrgPmp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgPmp.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.Font = Nothing
        Me.ClMrgPmp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.FillWeight = CType(80, Byte)
        Me.ClMrgPmp.MaxRangeValue = New Decimal(New Integer() {276447232, 23283, 0, 0})
        Me.ClMrgPmp.MaxValue = New Decimal(New Integer() {276447232, 23283, 0, 0})
        Me.ClMrgPmp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgPmp.MinValue = New Decimal(New Integer() {276447231, 23283, 0, -2147483648})
        Me.ClMrgPmp.Name = "ClMrgPmp"
        Me.ClMrgPmp.ReadOnly = True
        DgvNumericCell32.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell32.Decimals = CType(0, Byte)
        DgvNumericCell32.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell32.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell32.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell32.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell32.ShowButton = False
        Me.ClMrgPmp.SummaryCell = DgvNumericCell32
        Me.ClMrgPmp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgPmp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.Font = Nothing
        Me.ClMrgPmp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.ToolTipText = "Margen de beneficio aplicado sobre el Precio Coste de la línea"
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
        DgvNumericCell33.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell33.Decimals = CType(2, Byte)
        DgvNumericCell33.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell33.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell33.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell33.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell33.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell33
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe sin IVA de la linea de venta (incluye los descuentos)"
        Me.ClImporte.Width = 120
        Me.ClImporteConIVA.ButtonImage = Nothing
        Me.ClImporteConIVA.ColumnTitle = "Importe"
        Me.ClImporteConIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporteConIVA.DataBaseField = "ImporteConIVA"
        Me.ClImporteConIVA.Decimals = CType(2, Byte)
        Me.ClImporteConIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteConIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteConIVA.DefaultCellStyle.Font = Nothing
        Me.ClImporteConIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteConIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteConIVA.FillWeight = CType(100, Byte)
        Me.ClImporteConIVA.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporteConIVA.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporteConIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporteConIVA.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClImporteConIVA.Name = "ClImporteConIVA"
        Me.ClImporteConIVA.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClImporteConIVA.ReadOnly = True
        Me.ClImporteConIVA.ShowSummaryCell = True
        DgvNumericCell34.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell34.Decimals = CType(2, Byte)
        DgvNumericCell34.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell34.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell34.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell34.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell34.ShowButton = False
        Me.ClImporteConIVA.SummaryCell = DgvNumericCell34
        Me.ClImporteConIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteConIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteConIVA.SummaryCellStyle.Font = Nothing
        Me.ClImporteConIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteConIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteConIVA.ToolTipText = "Importe CON IVA de la linea de venta (incluye los descuentos)"
        Me.ClImporteConIVA.Visible = False
        Me.ClImporteConIVA.Width = 120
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
        DgvNumericCell35.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell35.Decimals = CType(0, Byte)
        DgvNumericCell35.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell35.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell35.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell35.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell35.ShowButton = False
        Me.ClCoste.SummaryCell = DgvNumericCell35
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
        DGVTextBoxCell12.DataTable = Nothing
        DGVTextBoxCell12.DataValue = ""
        DGVTextBoxCell12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell12.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell12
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
        DgvNumericCell36.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell36.Decimals = CType(0, Byte)
        DgvNumericCell36.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell36.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell36.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell36.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell36.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell36
        Me.ClNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Importe neto de la linea de venta"
        Me.ClNeto.Visible = False
        Me.ClNoMoverStock.ButtonImage = Nothing
        Me.ClNoMoverStock.ColumnTitle = "No Mueve Stock"
        Me.ClNoMoverStock.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClNoMoverStock.DataBaseField = "NoMueveStock"
        Me.ClNoMoverStock.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClNoMoverStock.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNoMoverStock.DefaultCellStyle.Font = Nothing
        Me.ClNoMoverStock.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNoMoverStock.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNoMoverStock.FillWeight = CType(100, Byte)
        Me.ClNoMoverStock.Name = "ClNoMoverStock"
        DgvCheckBoxCell4.DataValue = False
        DgvCheckBoxCell4.ShowButton = False
        Me.ClNoMoverStock.SummaryCell = DgvCheckBoxCell4
        Me.ClNoMoverStock.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClNoMoverStock.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNoMoverStock.SummaryCellStyle.Font = Nothing
        Me.ClNoMoverStock.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNoMoverStock.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNoMoverStock.ToolTipText = Nothing
        Me.ClNoMoverStock.Visible = False
        Me.ClNoMoverStock.Width = 60
        Me.ClLinPedido.ButtonImage = Nothing
        Me.ClLinPedido.ColumnTitle = "ID Linea Pedido"
        Me.ClLinPedido.DataBaseField = "LinPedido"
        Me.ClLinPedido.DataTable = Nothing
        Me.ClLinPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLinPedido.DefaultCellStyle.Font = Nothing
        Me.ClLinPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLinPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLinPedido.FillWeight = CType(100, Byte)
        Me.ClLinPedido.MaxLenght = 10
        Me.ClLinPedido.Name = "ClLinPedido"
        Me.ClLinPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClLinPedido.RelatedForm = Nothing
        DGVTextBoxCell13.DataTable = Nothing
        DGVTextBoxCell13.DataValue = ""
        DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell13.ShowButton = False
        Me.ClLinPedido.SummaryCell = DGVTextBoxCell13
        Me.ClLinPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLinPedido.SummaryCellStyle.Font = Nothing
        Me.ClLinPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLinPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLinPedido.ToolTipText = Nothing
        Me.ClLinPedido.Visible = False
        Me.TLAlbVenta.MaxIdLenght = CType(10, Byte)
        Me.TLAlbVenta.QuickMaxRegisters = CType(30, Short)
        Me.TLAlbVenta.TableName = "LineasAlbaranesVenta"
        '
        'LayoutTotales
        '
        Me.LayoutTotales.ColumnCount = 12
        Me.MainLayout.SetColumnSpan(Me.LayoutTotales, 2)
        Me.LayoutTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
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
        Me.LayoutTotales.Controls.Add(Me.TxtTotalPortes, 6, 1)
        Me.LayoutTotales.Controls.Add(Me.LblTotalPortes, 6, 0)
        Me.LayoutTotales.Controls.Add(Me.LblBruto, 1, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtBruto, 1, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpDtoGen, 2, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpDtoGen, 2, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpDtoPp, 3, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpDtoPp, 3, 1)
        Me.LayoutTotales.Controls.Add(Me.LblLiquido, 11, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpGasFinan, 7, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpGasFinan, 7, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpuestosEspeciales, 5, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpuestosEspeciales, 5, 0)
        Me.LayoutTotales.Controls.Add(Me.LblImporteNeto, 8, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtimporteNeto, 8, 1)
        Me.LayoutTotales.Controls.Add(Me.TxtImpuestos, 9, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpuestos, 9, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImporteIRPF, 10, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImporteIRPF, 10, 0)
        Me.LayoutTotales.Controls.Add(Me.TxtImpRappel, 4, 1)
        Me.LayoutTotales.Controls.Add(Me.LblImpRappel, 4, 0)
        Me.LayoutTotales.Controls.Add(Me.Panel1, 11, 1)
        Me.LayoutTotales.Controls.Add(Me.ChkIvaIncluido, 0, 1)
        Me.LayoutTotales.Controls.Add(Me.ChkNoFacturable, 0, 0)
        Me.LayoutTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutTotales.Location = New System.Drawing.Point(6, 497)
        Me.LayoutTotales.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LayoutTotales.Name = "LayoutTotales"
        Me.LayoutTotales.RowCount = 2
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutTotales.Size = New System.Drawing.Size(1164, 45)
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
        Me.TxtTotalPortes.Location = New System.Drawing.Point(564, 21)
        Me.TxtTotalPortes.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTotalPortes.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotalPortes.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTotalPortes.Name = "TxtTotalPortes"
        Me.TxtTotalPortes.ReadOnly = True
        Me.TxtTotalPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Size = New System.Drawing.Size(84, 20)
        Me.TxtTotalPortes.TabIndex = 13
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
        Me.LblTotalPortes.Location = New System.Drawing.Point(564, 3)
        Me.LblTotalPortes.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblTotalPortes.Name = "LblTotalPortes"
        Me.LblTotalPortes.Size = New System.Drawing.Size(84, 18)
        Me.LblTotalPortes.TabIndex = 12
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
        Me.LblBruto.Location = New System.Drawing.Point(113, 3)
        Me.LblBruto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblBruto.Name = "LblBruto"
        Me.LblBruto.Size = New System.Drawing.Size(115, 18)
        Me.LblBruto.TabIndex = 2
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
        Me.TxtBruto.Location = New System.Drawing.Point(113, 21)
        Me.TxtBruto.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtBruto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBruto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBruto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBruto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtBruto.Name = "TxtBruto"
        Me.TxtBruto.ReadOnly = True
        Me.TxtBruto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBruto.Size = New System.Drawing.Size(115, 20)
        Me.TxtBruto.TabIndex = 3
        Me.TxtBruto.TabStop = False
        Me.TxtBruto.Text = "0,00"
        Me.TxtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBruto, "Importe Bruto de la Venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los descuentos genera" & _
                "l y de pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los Gastos Financieros ni los portes" & _
                "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los impuestos.")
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
        Me.LblImpDtoGen.Location = New System.Drawing.Point(228, 3)
        Me.LblImpDtoGen.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoGen.Name = "LblImpDtoGen"
        Me.LblImpDtoGen.Size = New System.Drawing.Size(84, 18)
        Me.LblImpDtoGen.TabIndex = 4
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
        Me.TxtImpDtoGen.Location = New System.Drawing.Point(228, 21)
        Me.TxtImpDtoGen.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoGen.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoGen.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoGen.Name = "TxtImpDtoGen"
        Me.TxtImpDtoGen.ReadOnly = True
        Me.TxtImpDtoGen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Size = New System.Drawing.Size(84, 20)
        Me.TxtImpDtoGen.TabIndex = 5
        Me.TxtImpDtoGen.TabStop = False
        Me.TxtImpDtoGen.Text = "0,00"
        Me.TxtImpDtoGen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoGen, "Importe del Descuento General aplicado al Importe Bruto.")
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
        Me.LblImpDtoPp.Location = New System.Drawing.Point(312, 3)
        Me.LblImpDtoPp.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoPp.Name = "LblImpDtoPp"
        Me.LblImpDtoPp.Size = New System.Drawing.Size(84, 18)
        Me.LblImpDtoPp.TabIndex = 6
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
        Me.TxtImpDtoPp.Location = New System.Drawing.Point(312, 21)
        Me.TxtImpDtoPp.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoPp.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoPp.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoPp.Name = "TxtImpDtoPp"
        Me.TxtImpDtoPp.ReadOnly = True
        Me.TxtImpDtoPp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Size = New System.Drawing.Size(84, 20)
        Me.TxtImpDtoPp.TabIndex = 7
        Me.TxtImpDtoPp.TabStop = False
        Me.TxtImpDtoPp.Text = "0,00"
        Me.TxtImpDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoPp, "Importe del Descuento por Pronto Pago aplicado al Importe Bruto - Descuento Genera" & _
                "l.")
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
        Me.LblLiquido.Location = New System.Drawing.Point(1025, 3)
        Me.LblLiquido.Margin = New System.Windows.Forms.Padding(0, 3, 1, 0)
        Me.LblLiquido.Name = "LblLiquido"
        Me.LblLiquido.Size = New System.Drawing.Size(138, 18)
        Me.LblLiquido.TabIndex = 22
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
        Me.TxtImpGasFinan.Location = New System.Drawing.Point(648, 21)
        Me.TxtImpGasFinan.Margin = New System.Windows.Forms.Padding(0)
    End Sub

End Class
End Namespace
