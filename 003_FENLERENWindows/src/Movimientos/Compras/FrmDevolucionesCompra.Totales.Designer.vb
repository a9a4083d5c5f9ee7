Namespace Movimientos.Compras
Partial Class FrmDevolucionesCompra
    Inherits Components.BaseWindow

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        '
        'ClPrecio
        '
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = 100
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        Me.ClPrecio.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell1
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de compra sin IVA"
        Me.ClPrecio.Width = 90
        '
        'ClDto1
        '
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
        Me.ClDto1.FillWeight = 100
        Me.ClDto1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto1.Name = "ClDto1"
        Me.ClDto1.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClDto1.SummaryCell = DgvNumericCell2
        Me.ClDto1.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.Font = Nothing
        Me.ClDto1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.ToolTipText = "Porcentaje de descuento sobre la compra"
        Me.ClDto1.Width = 50
        '
        'ClDto2
        '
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
        Me.ClDto2.FillWeight = 100
        Me.ClDto2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto2.Name = "ClDto2"
        Me.ClDto2.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClDto2.SummaryCell = DgvNumericCell3
        Me.ClDto2.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto2.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.Font = Nothing
        Me.ClDto2.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto2.ToolTipText = "Porcentaje de descuento sobre la compra"
        Me.ClDto2.Width = 50
        '
        'ClDto3
        '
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
        Me.ClDto3.FillWeight = 100
        Me.ClDto3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto3.Name = "ClDto3"
        Me.ClDto3.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.ShowButton = False
        Me.ClDto3.SummaryCell = DgvNumericCell4
        Me.ClDto3.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.Font = Nothing
        Me.ClDto3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.ToolTipText = "Porcentaje de descuento sobre la compra"
        Me.ClDto3.Width = 50
        '
        'ClPorte
        '
        Me.ClPorte.ButtonImage = Nothing
        Me.ClPorte.ColumnTitle = "Porte"
        Me.ClPorte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPorte.DataBaseField = "Porte"
        Me.ClPorte.Decimals = CType(2, Byte)
        Me.ClPorte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPorte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPorte.DefaultCellStyle.Font = Nothing
        Me.ClPorte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPorte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPorte.FillWeight = 100
        Me.ClPorte.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPorte.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.ClPorte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPorte.MinValue = New Decimal(New Integer() {999999, 0, 0, -2147483648})
        Me.ClPorte.Name = "ClPorte"
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.ClPorte.SummaryCell = DgvNumericCell5
        Me.ClPorte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPorte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPorte.SummaryCellStyle.Font = Nothing
        Me.ClPorte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPorte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPorte.ToolTipText = Nothing
        Me.ClPorte.Width = 0
        '
        'ClImporte
        '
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
        Me.ClImporte.FillWeight = 100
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
        Me.ClImporte.ToolTipText = "Importe de la linea de compra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(unidades " & _
                    "* precio) - descuentos"
        Me.ClImporte.Width = 120
        '
        'ClIVA
        '
        Me.ClIVA.ButtonImage = Nothing
        Me.ClIVA.ColumnTitle = "Iva"
        Me.ClIVA.DataBaseField = "Iva"
        Me.ClIVA.DataTable = Nothing
        Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.Font = Nothing
        Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.FillWeight = 100
        Me.ClIVA.MaxLenght = 32767
        Me.ClIVA.Name = "ClIVA"
        Me.ClIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIVA.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell1
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "Código de IVA de la compra"
        Me.ClIVA.Visible = False
        Me.ClIVA.Width = 73
        '
        'ClNeto
        '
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
        Me.ClNeto.FillWeight = 100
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
        '
        'TLDevolucionCompra
        '
        Me.TLDevolucionCompra.MaxIdLenght = CType(10, Byte)
        Me.TLDevolucionCompra.QuickMaxRegisters = CType(30, Short)
        Me.TLDevolucionCompra.TableName = "LineasDevolucionesCompra"
        '
        'LayoutTotales
        '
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
        Me.LayoutTotales.Location = New System.Drawing.Point(6, 455)
        Me.LayoutTotales.Margin = New System.Windows.Forms.Padding(6, 3, 6, 0)
        Me.LayoutTotales.Name = "LayoutTotales"
        Me.LayoutTotales.RowCount = 2
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.LayoutTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutTotales.Size = New System.Drawing.Size(1158, 45)
        Me.LayoutTotales.TabIndex = 3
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
        Me.LblBruto.Size = New System.Drawing.Size(127, 18)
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
        Me.TxtBruto.Size = New System.Drawing.Size(127, 20)
        Me.TxtBruto.TabIndex = 1
        Me.TxtBruto.TabStop = False
        Me.TxtBruto.Text = "0,00"
        Me.TxtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBruto, "Importe bruto de la compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los descuentos g" & _
                "eneral y de pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los Gastos Financieros ni lo" & _
                "s portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los impuestos.")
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
        Me.LblImpDtoGen.Location = New System.Drawing.Point(127, 3)
        Me.LblImpDtoGen.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoGen.Name = "LblImpDtoGen"
        Me.LblImpDtoGen.Size = New System.Drawing.Size(92, 18)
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
        Me.TxtImpDtoGen.Location = New System.Drawing.Point(127, 21)
        Me.TxtImpDtoGen.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoGen.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoGen.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoGen.Name = "TxtImpDtoGen"
        Me.TxtImpDtoGen.ReadOnly = True
        Me.TxtImpDtoGen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Size = New System.Drawing.Size(92, 20)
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
        Me.LblImpDtoPp.Location = New System.Drawing.Point(219, 3)
        Me.LblImpDtoPp.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoPp.Name = "LblImpDtoPp"
        Me.LblImpDtoPp.Size = New System.Drawing.Size(92, 18)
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
        Me.TxtImpDtoPp.Location = New System.Drawing.Point(219, 21)
        Me.TxtImpDtoPp.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoPp.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoPp.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoPp.Name = "TxtImpDtoPp"
        Me.TxtImpDtoPp.ReadOnly = True
        Me.TxtImpDtoPp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Size = New System.Drawing.Size(92, 20)
        Me.TxtImpDtoPp.TabIndex = 5
        Me.TxtImpDtoPp.TabStop = False
        Me.TxtImpDtoPp.Text = "0,00"
        Me.TxtImpDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoPp, "Importe del descuento por pronto pago aplicado al importe bruto - descuento gener" & _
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
        Me.LblLiquido.Location = New System.Drawing.Point(1002, 3)
        Me.LblLiquido.Margin = New System.Windows.Forms.Padding(0, 3, 1, 0)
        Me.LblLiquido.Name = "LblLiquido"
        Me.LblLiquido.Size = New System.Drawing.Size(155, 18)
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
        Me.TxtImpGasFinan.Location = New System.Drawing.Point(587, 21)
        Me.TxtImpGasFinan.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpGasFinan.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpGasFinan.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpGasFinan.Name = "TxtImpGasFinan"
        Me.TxtImpGasFinan.ReadOnly = True
        Me.TxtImpGasFinan.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Size = New System.Drawing.Size(92, 20)
        Me.TxtImpGasFinan.TabIndex = 13
        Me.TxtImpGasFinan.TabStop = False
        Me.TxtImpGasFinan.Text = "0,00"
        Me.TxtImpGasFinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpGasFinan, "Importe de los gastos finacieros aplicados al importe bruto menos los dDescuentos" & _
                "")
        Me.TxtImpGasFinan.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpGasFinan
        '
        Me.LblImpGasFinan.AutoSize = True
        Me.LblImpGasFinan.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpGasFinan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpGasFinan.ForeColor = System.Drawing.Color.Navy
        Me.LblImpGasFinan.Location = New System.Drawing.Point(587, 3)
        Me.LblImpGasFinan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpGasFinan.Name = "LblImpGasFinan"
        Me.LblImpGasFinan.Size = New System.Drawing.Size(92, 18)
        Me.LblImpGasFinan.TabIndex = 12
        Me.LblImpGasFinan.Text = "Gastos Finan."
        Me.LblImpGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpuestosEspeciales
        '
        Me.TxtImpuestosEspeciales.BackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpuestosEspeciales.DataBaseField = "ImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpuestosEspeciales.Decimals = CType(2, Byte)
        Me.TxtImpuestosEspeciales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpuestosEspeciales.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpuestosEspeciales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpuestosEspeciales.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpuestosEspeciales.Location = New System.Drawing.Point(403, 21)
        Me.TxtImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestosEspeciales.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestosEspeciales.Name = "TxtImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.ReadOnly = True
        Me.TxtImpuestosEspeciales.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Size = New System.Drawing.Size(92, 20)
        Me.TxtImpuestosEspeciales.TabIndex = 9
        Me.TxtImpuestosEspeciales.TabStop = False
        Me.TxtImpuestosEspeciales.Text = "0,00"
        Me.TxtImpuestosEspeciales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpuestosEspeciales, "Importe correspondiente a los impuestos especiales")
        Me.TxtImpuestosEspeciales.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpuestosEspeciales
        '
        Me.LblImpuestosEspeciales.AutoSize = True
        Me.LblImpuestosEspeciales.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpuestosEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpuestosEspeciales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpuestosEspeciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpuestosEspeciales.ForeColor = System.Drawing.Color.Navy
        Me.LblImpuestosEspeciales.Location = New System.Drawing.Point(403, 3)
        Me.LblImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestosEspeciales.Name = "LblImpuestosEspeciales"
        Me.LblImpuestosEspeciales.Size = New System.Drawing.Size(92, 18)
        Me.LblImpuestosEspeciales.TabIndex = 8
        Me.LblImpuestosEspeciales.Text = "Impuestos especiales"
        Me.LblImpuestosEspeciales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporteNeto
        '
        Me.LblImporteNeto.AutoSize = True
        Me.LblImporteNeto.BackColor = System.Drawing.Color.LightBlue
        Me.LblImporteNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImporteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImporteNeto.ForeColor = System.Drawing.Color.Navy
        Me.LblImporteNeto.Location = New System.Drawing.Point(679, 3)
        Me.LblImporteNeto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteNeto.Name = "LblImporteNeto"
        Me.LblImporteNeto.Size = New System.Drawing.Size(127, 18)
        Me.LblImporteNeto.TabIndex = 14
        Me.LblImporteNeto.Text = "Base Imponible"
        Me.LblImporteNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtimporteNeto
        '
        Me.TxtimporteNeto.BackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtimporteNeto.DataBaseField = "Neto"
        Me.TxtimporteNeto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtimporteNeto.Decimals = CType(2, Byte)
        Me.TxtimporteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtimporteNeto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtimporteNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtimporteNeto.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtimporteNeto.Location = New System.Drawing.Point(679, 21)
        Me.TxtimporteNeto.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtimporteNeto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtimporteNeto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtimporteNeto.Name = "TxtimporteNeto"
        Me.TxtimporteNeto.ReadOnly = True
        Me.TxtimporteNeto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Size = New System.Drawing.Size(127, 20)
        Me.TxtimporteNeto.TabIndex = 15
        Me.TxtimporteNeto.TabStop = False
        Me.TxtimporteNeto.Text = "0,00"
        Me.TxtimporteNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtimporteNeto, "Total neto de la devolución." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos en line" & _
                "a." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos generales y gastos financieros." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No incluye los impuestos." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.TxtimporteNeto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImpuestos
        '
        Me.TxtImpuestos.BackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpuestos.DataBaseField = "Impuestos"
        Me.TxtImpuestos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpuestos.Decimals = CType(2, Byte)
        Me.TxtImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpuestos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpuestos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpuestos.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpuestos.Location = New System.Drawing.Point(806, 21)
        Me.TxtImpuestos.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestos.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestos.Name = "TxtImpuestos"
        Me.TxtImpuestos.ReadOnly = True
        Me.TxtImpuestos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Size = New System.Drawing.Size(104, 20)
        Me.TxtImpuestos.TabIndex = 17
        Me.TxtImpuestos.TabStop = False
        Me.TxtImpuestos.Text = "0,00"
        Me.TxtImpuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpuestos, "Importe del IVA calculado sobre el importe neto")
        Me.TxtImpuestos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpuestos
        '
        Me.LblImpuestos.AutoSize = True
        Me.LblImpuestos.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpuestos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpuestos.ForeColor = System.Drawing.Color.Navy
        Me.LblImpuestos.Location = New System.Drawing.Point(806, 3)
        Me.LblImpuestos.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestos.Name = "LblImpuestos"
        Me.LblImpuestos.Size = New System.Drawing.Size(104, 18)
        Me.LblImpuestos.TabIndex = 16
        Me.LblImpuestos.Text = "Importe IVA"
        Me.LblImpuestos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImporteIRPF
        '
        Me.TxtImporteIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImporteIRPF.DataBaseField = "TotalIRPF"
        Me.TxtImporteIRPF.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteIRPF.Decimals = CType(2, Byte)
        Me.TxtImporteIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteIRPF.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImporteIRPF.Location = New System.Drawing.Point(910, 21)
        Me.TxtImporteIRPF.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImporteIRPF.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteIRPF.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImporteIRPF.Name = "TxtImporteIRPF"
        Me.TxtImporteIRPF.ReadOnly = True
        Me.TxtImporteIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Size = New System.Drawing.Size(92, 20)
        Me.TxtImporteIRPF.TabIndex = 19
        Me.TxtImporteIRPF.TabStop = False
        Me.TxtImporteIRPF.Text = "0,00"
        Me.TxtImporteIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteIRPF, "Importe del porcentaje correspondiente de IRPF aplicado")
        Me.TxtImporteIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImporteIRPF
        '
        Me.LblImporteIRPF.AutoSize = True
        Me.LblImporteIRPF.BackColor = System.Drawing.Color.LightBlue
        Me.LblImporteIRPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImporteIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImporteIRPF.ForeColor = System.Drawing.Color.Navy
        Me.LblImporteIRPF.Location = New System.Drawing.Point(910, 3)
        Me.LblImporteIRPF.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteIRPF.Name = "LblImporteIRPF"
        Me.LblImporteIRPF.Size = New System.Drawing.Size(92, 18)
        Me.LblImporteIRPF.TabIndex = 18
        Me.LblImporteIRPF.Text = "Importe IRPF"
        Me.LblImporteIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpRappel
        '
        Me.TxtImpRappel.BackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpRappel.DataBaseField = "TotalRappel"
        Me.TxtImpRappel.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpRappel.Decimals = CType(2, Byte)
        Me.TxtImpRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpRappel.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpRappel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpRappel.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpRappel.Location = New System.Drawing.Point(311, 21)
        Me.TxtImpRappel.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpRappel.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpRappel.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpRappel.Name = "TxtImpRappel"
        Me.TxtImpRappel.ReadOnly = True
        Me.TxtImpRappel.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Size = New System.Drawing.Size(92, 20)
        Me.TxtImpRappel.TabIndex = 7
        Me.TxtImpRappel.TabStop = False
        Me.TxtImpRappel.Text = "0,00"
        Me.TxtImpRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpRappel, "Importe correspondiente al porcentaje de rappel")
        Me.TxtImpRappel.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpRappel
        '
        Me.LblImpRappel.AutoSize = True
        Me.LblImpRappel.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpRappel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpRappel.ForeColor = System.Drawing.Color.Navy
        Me.LblImpRappel.Location = New System.Drawing.Point(311, 3)
        Me.LblImpRappel.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpRappel.Name = "LblImpRappel"
        Me.LblImpRappel.Size = New System.Drawing.Size(92, 18)
        Me.LblImpRappel.TabIndex = 6
        Me.LblImpRappel.Text = "Rappel"
        Me.LblImpRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtLiquido)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1002, 21)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel1.Size = New System.Drawing.Size(156, 24)
        Me.Panel1.TabIndex = 21
        '
        'TxtLiquido
        '
        Me.TxtLiquido.BackColor = System.Drawing.Color.Empty

    End Sub

End Class
End Namespace
