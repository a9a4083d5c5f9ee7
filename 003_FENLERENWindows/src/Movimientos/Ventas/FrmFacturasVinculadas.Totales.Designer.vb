Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DgvNumericCell40 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell29 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell42 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell41 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell35 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell34 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell36 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        DgvNumericCell40.DataValue = CType(0D, Decimal)
        DgvNumericCell40.Decimals = CType(0, Byte)
        DgvNumericCell40.MaxRangeValue = CType(0D, Decimal)
        DgvNumericCell40.MaxValue = CType(999999999D, Decimal)
        DgvNumericCell40.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell40.MinValue = CType(0D, Decimal)
        DgvNumericCell40.ShowButton = False
        Me.ClDto2.SummaryCell = DgvNumericCell40
        Me.ClDto2.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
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
        Me.ClDto3.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClDto3.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.DefaultCellStyle.Font = Nothing
        Me.ClDto3.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.FillWeight = CType(100, Byte)
        Me.ClDto3.MaxRangeValue = CType(100D, Decimal)
        Me.ClDto3.MaxValue = CType(100D, Decimal)
        Me.ClDto3.MinRangeValue = CType(0D, Decimal)
        Me.ClDto3.MinValue = CType(0D, Decimal)
        Me.ClDto3.Name = "ClDto3"
        Me.ClDto3.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell29.DataValue = CType(0D, Decimal)
        DgvNumericCell29.Decimals = CType(0, Byte)
        DgvNumericCell29.MaxRangeValue = CType(0D, Decimal)
        DgvNumericCell29.MaxValue = CType(999999999D, Decimal)
        DgvNumericCell29.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell29.MinValue = CType(0D, Decimal)
        DgvNumericCell29.ShowButton = False
        Me.ClDto3.SummaryCell = DgvNumericCell29
        Me.ClDto3.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClDto3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.Font = Nothing
        Me.ClDto3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto3.Width = 50
        Me.ClMrgNeto.ButtonImage = Nothing
        Me.ClMrgNeto.ColumnTitle = "% Mrg. Neto"
        Me.ClMrgNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgNeto.DataBaseField = "MrgNeto"
        Me.ClMrgNeto.Decimals = CType(2, Byte)
        Me.ClMrgNeto.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClMrgNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.Font = Nothing
        Me.ClMrgNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.FillWeight = CType(80, Byte)
        Me.ClMrgNeto.MaxRangeValue = CType(1000000000000000D, Decimal)
        Me.ClMrgNeto.MaxValue = CType(10000000000000000D, Decimal)
        Me.ClMrgNeto.MinRangeValue = CType(0D, Decimal)
        Me.ClMrgNeto.MinValue = CType(-99999999999999D, Decimal)
        Me.ClMrgNeto.Name = "ClMrgNeto"
        Me.ClMrgNeto.ReadOnly = True
        DgvNumericCell42.DataValue = CType(0D, Decimal)
        DgvNumericCell42.Decimals = CType(0, Byte)
        DgvNumericCell42.MaxRangeValue = CType(100D, Decimal)
        DgvNumericCell42.MaxValue = CType(100D, Decimal)
        DgvNumericCell42.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell42.MinValue = CType(0D, Decimal)
        DgvNumericCell42.ShowButton = False
        Me.ClMrgNeto.SummaryCell = DgvNumericCell42
        Me.ClMrgNeto.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClMrgNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.Font = Nothing
        Me.ClMrgNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.ToolTipText = "Margen de beneficio aplicado sobre el Precio NETO."
        Me.ClMrgNeto.Visible = False
        Me.ClMrgNeto.Width = 80
        Me.ClMrgPmp.ButtonImage = Nothing
        Me.ClMrgPmp.ColumnTitle = "% Mrg. Coste"
        Me.ClMrgPmp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgPmp.DataBaseField = "MrgPmp"
        Me.ClMrgPmp.Decimals = CType(2, Byte)
        Me.ClMrgPmp.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClMrgPmp.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.Font = Nothing
        Me.ClMrgPmp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.FillWeight = CType(80, Byte)
        Me.ClMrgPmp.MaxRangeValue = CType(10000000000000D, Decimal)
        Me.ClMrgPmp.MaxValue = CType(10000000000000D, Decimal)
        Me.ClMrgPmp.MinRangeValue = CType(0D, Decimal)
        Me.ClMrgPmp.MinValue = CType(-9999999999999D, Decimal)
        Me.ClMrgPmp.Name = "ClMrgPmp"
        Me.ClMrgPmp.ReadOnly = True
        DgvNumericCell41.DataValue = CType(0D, Decimal)
        DgvNumericCell41.Decimals = CType(0, Byte)
        DgvNumericCell41.MaxRangeValue = CType(100D, Decimal)
        DgvNumericCell41.MaxValue = CType(100D, Decimal)
        DgvNumericCell41.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell41.MinValue = CType(0D, Decimal)
        DgvNumericCell41.ShowButton = False
        Me.ClMrgPmp.SummaryCell = DgvNumericCell41
        Me.ClMrgPmp.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClMrgPmp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.Font = Nothing
        Me.ClMrgPmp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.ToolTipText = "Margen de beneficio aplicado sobre el Precio Coste de la línea"
        Me.ClMrgPmp.Visible = False
        Me.ClMrgPmp.Width = 80
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = CType(99999999D, Decimal)
        Me.ClImporte.MaxValue = CType(99999999D, Decimal)
        Me.ClImporte.MinRangeValue = CType(0D, Decimal)
        Me.ClImporte.MinValue = CType(-99999999D, Decimal)
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClImporte.ReadOnly = True
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell35.DataValue = CType(0D, Decimal)
        DgvNumericCell35.Decimals = CType(2, Byte)
        DgvNumericCell35.MaxRangeValue = CType(999999999D, Decimal)
        DgvNumericCell35.MaxValue = CType(999999999D, Decimal)
        DgvNumericCell35.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell35.MinValue = CType(-999999999D, Decimal)
        DgvNumericCell35.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell35
        Me.ClImporte.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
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
        Me.ClCoste.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.Font = Nothing
        Me.ClCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.FillWeight = CType(100, Byte)
        Me.ClCoste.MaxRangeValue = CType(99999999D, Decimal)
        Me.ClCoste.MaxValue = CType(99999999D, Decimal)
        Me.ClCoste.MinRangeValue = CType(0D, Decimal)
        Me.ClCoste.MinValue = CType(0D, Decimal)
        Me.ClCoste.Name = "ClCoste"
        Me.ClCoste.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        Me.ClCoste.ReadOnly = True
        DgvNumericCell34.DataValue = CType(0D, Decimal)
        DgvNumericCell34.Decimals = CType(0, Byte)
        DgvNumericCell34.MaxRangeValue = CType(0D, Decimal)
        DgvNumericCell34.MaxValue = CType(999999999D, Decimal)
        DgvNumericCell34.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell34.MinValue = CType(0D, Decimal)
        DgvNumericCell34.ShowButton = False
        Me.ClCoste.SummaryCell = DgvNumericCell34
        Me.ClCoste.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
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
        DGVTextBoxCell10.DataTable = Nothing
        DGVTextBoxCell10.DataValue = ""
        DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell10.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell10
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
        Me.ClNeto.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.Font = Nothing
        Me.ClNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.FillWeight = CType(100, Byte)
        Me.ClNeto.MaxRangeValue = CType(0D, Decimal)
        Me.ClNeto.MaxValue = CType(999999999D, Decimal)
        Me.ClNeto.MinRangeValue = CType(0D, Decimal)
        Me.ClNeto.MinValue = CType(-999999999D, Decimal)
        Me.ClNeto.Name = "ClNeto"
        DgvNumericCell36.DataValue = CType(0D, Decimal)
        DgvNumericCell36.Decimals = CType(0, Byte)
        DgvNumericCell36.MaxRangeValue = CType(0D, Decimal)
        DgvNumericCell36.MaxValue = CType(999999999D, Decimal)
        DgvNumericCell36.MinRangeValue = CType(0D, Decimal)
        DgvNumericCell36.MinValue = CType(0D, Decimal)
        DgvNumericCell36.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell36
        Me.ClNeto.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Importe neto de la linea de venta"
        Me.ClNeto.Visible = False
        Me.TLFactVenta.MaxIdLenght = CType(10, Byte)
        Me.TLFactVenta.QuickMaxRegisters = CType(30, Short)
        Me.TLFactVenta.SortIndex = 0
        Me.TLFactVenta.TableName = "LineasFacturasVenta"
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
        Me.TxtTotalPortes.Location = New System.Drawing.Point(500, 21)
        Me.TxtTotalPortes.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTotalPortes.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtTotalPortes.Maxvalue = CType(99999999D, Decimal)
        Me.TxtTotalPortes.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtTotalPortes.MinValue = CType(0D, Decimal)
        Me.TxtTotalPortes.Name = "TxtTotalPortes"
        Me.TxtTotalPortes.ReadOnly = True
        Me.TxtTotalPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Size = New System.Drawing.Size(93, 20)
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
        Me.LblTotalPortes.Location = New System.Drawing.Point(500, 3)
        Me.LblTotalPortes.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblTotalPortes.Name = "LblTotalPortes"
        Me.LblTotalPortes.Size = New System.Drawing.Size(93, 18)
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
        Me.LblBruto.Size = New System.Drawing.Size(128, 18)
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
        Me.TxtBruto.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtBruto.Maxvalue = CType(99999999D, Decimal)
        Me.TxtBruto.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtBruto.MinValue = CType(-99999999D, Decimal)
        Me.TxtBruto.Name = "TxtBruto"
        Me.TxtBruto.ReadOnly = True
        Me.TxtBruto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBruto.Size = New System.Drawing.Size(128, 20)
        Me.TxtBruto.TabIndex = 1
        Me.TxtBruto.TabStop = False
        Me.TxtBruto.Text = "0,00"
        Me.TxtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBruto, "Importe Bruto de la Venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los descuentos general y de pronto p" &
        "ago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los Gastos Financieros ni los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los im" &
        "puestos.")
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
        Me.LblImpDtoGen.Location = New System.Drawing.Point(128, 3)
        Me.LblImpDtoGen.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoGen.Name = "LblImpDtoGen"
        Me.LblImpDtoGen.Size = New System.Drawing.Size(93, 18)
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
        Me.TxtImpDtoGen.Location = New System.Drawing.Point(128, 21)
        Me.TxtImpDtoGen.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoGen.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtImpDtoGen.Maxvalue = CType(99999999D, Decimal)
        Me.TxtImpDtoGen.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtImpDtoGen.MinValue = CType(-99999999D, Decimal)
        Me.TxtImpDtoGen.Name = "TxtImpDtoGen"
        Me.TxtImpDtoGen.ReadOnly = True
        Me.TxtImpDtoGen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Size = New System.Drawing.Size(93, 20)
        Me.TxtImpDtoGen.TabIndex = 3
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
        Me.LblImpDtoPp.Location = New System.Drawing.Point(221, 3)
        Me.LblImpDtoPp.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoPp.Name = "LblImpDtoPp"
        Me.LblImpDtoPp.Size = New System.Drawing.Size(93, 18)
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
        Me.TxtImpDtoPp.Location = New System.Drawing.Point(221, 21)
        Me.TxtImpDtoPp.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoPp.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtImpDtoPp.Maxvalue = CType(99999999D, Decimal)
        Me.TxtImpDtoPp.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtImpDtoPp.MinValue = CType(-99999999D, Decimal)
        Me.TxtImpDtoPp.Name = "TxtImpDtoPp"
        Me.TxtImpDtoPp.ReadOnly = True
        Me.TxtImpDtoPp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Size = New System.Drawing.Size(93, 20)
        Me.TxtImpDtoPp.TabIndex = 5
        Me.TxtImpDtoPp.TabStop = False
        Me.TxtImpDtoPp.Text = "0,00"
        Me.TxtImpDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoPp, "Importe del Descuento por Pronto Pago aplicado al Importe Bruto - Descuento Genera" &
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
        Me.LblLiquido.Location = New System.Drawing.Point(1011, 3)
        Me.LblLiquido.Margin = New System.Windows.Forms.Padding(0, 3, 1, 0)
        Me.LblLiquido.Name = "LblLiquido"
        Me.LblLiquido.Size = New System.Drawing.Size(152, 18)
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
        Me.TxtImpGasFinan.Location = New System.Drawing.Point(593, 21)
        Me.TxtImpGasFinan.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpGasFinan.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtImpGasFinan.Maxvalue = CType(99999999D, Decimal)
        Me.TxtImpGasFinan.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtImpGasFinan.MinValue = CType(0D, Decimal)
        Me.TxtImpGasFinan.Name = "TxtImpGasFinan"
        Me.TxtImpGasFinan.ReadOnly = True
        Me.TxtImpGasFinan.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Size = New System.Drawing.Size(93, 20)
        Me.TxtImpGasFinan.TabIndex = 13
        Me.TxtImpGasFinan.TabStop = False
        Me.TxtImpGasFinan.Text = "0,00"
        Me.TxtImpGasFinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpGasFinan, "Importe de los Gastos Finacieros aplicados al Importe Bruto menos los Descuentos.")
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
        Me.LblImpGasFinan.Location = New System.Drawing.Point(593, 3)
        Me.LblImpGasFinan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpGasFinan.Name = "LblImpGasFinan"
        Me.LblImpGasFinan.Size = New System.Drawing.Size(93, 18)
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
        Me.TxtImpuestosEspeciales.Location = New System.Drawing.Point(407, 21)
        Me.TxtImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestosEspeciales.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtImpuestosEspeciales.Maxvalue = CType(99999999D, Decimal)
        Me.TxtImpuestosEspeciales.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtImpuestosEspeciales.MinValue = CType(0D, Decimal)
        Me.TxtImpuestosEspeciales.Name = "TxtImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.ReadOnly = True
        Me.TxtImpuestosEspeciales.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Size = New System.Drawing.Size(93, 20)
        Me.TxtImpuestosEspeciales.TabIndex = 9
        Me.TxtImpuestosEspeciales.TabStop = False
        Me.TxtImpuestosEspeciales.Text = "0,00"
        Me.TxtImpuestosEspeciales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.LblImpuestosEspeciales.Location = New System.Drawing.Point(407, 3)
        Me.LblImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestosEspeciales.Name = "LblImpuestosEspeciales"
        Me.LblImpuestosEspeciales.Size = New System.Drawing.Size(93, 18)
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
        Me.LblImporteNeto.Location = New System.Drawing.Point(686, 3)
        Me.LblImporteNeto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteNeto.Name = "LblImporteNeto"
        Me.LblImporteNeto.Size = New System.Drawing.Size(128, 18)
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
        Me.TxtimporteNeto.Location = New System.Drawing.Point(686, 21)
        Me.TxtimporteNeto.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtimporteNeto.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtimporteNeto.Maxvalue = CType(99999999D, Decimal)
        Me.TxtimporteNeto.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtimporteNeto.MinValue = CType(-99999999D, Decimal)
        Me.TxtimporteNeto.Name = "TxtimporteNeto"
        Me.TxtimporteNeto.ReadOnly = True
        Me.TxtimporteNeto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Size = New System.Drawing.Size(128, 20)
        Me.TxtimporteNeto.TabIndex = 15
        Me.TxtimporteNeto.TabStop = False
        Me.TxtimporteNeto.Text = "0,00"
        Me.TxtimporteNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtimporteNeto, "Total Neto del Albaran." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos en linea." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos generale" &
        "s y gastos financieros." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No incluye los impuestos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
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
        Me.TxtImpuestos.Location = New System.Drawing.Point(814, 21)
        Me.TxtImpuestos.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestos.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtImpuestos.Maxvalue = CType(99999999D, Decimal)
        Me.TxtImpuestos.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtImpuestos.MinValue = CType(-99999999D, Decimal)
        Me.TxtImpuestos.Name = "TxtImpuestos"
        Me.TxtImpuestos.ReadOnly = True
        Me.TxtImpuestos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Size = New System.Drawing.Size(104, 20)
        Me.TxtImpuestos.TabIndex = 17
        Me.TxtImpuestos.TabStop = False
        Me.TxtImpuestos.Text = "0,00"
        Me.TxtImpuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpuestos, "Importe del IVA Calculado sobre el Importe Neto")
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
        Me.LblImpuestos.Location = New System.Drawing.Point(814, 3)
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
        Me.TxtImporteIRPF.Location = New System.Drawing.Point(918, 21)
        Me.TxtImporteIRPF.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImporteIRPF.MaxRecommendedValue = CType(99999999D, Decimal)
        Me.TxtImporteIRPF.Maxvalue = CType(99999999D, Decimal)
        Me.TxtImporteIRPF.MinRecommendedValue = CType(0D, Decimal)
        Me.TxtImporteIRPF.MinValue = CType(-99999999D, Decimal)
        Me.TxtImporteIRPF.Name = "TxtImporteIRPF"
        Me.TxtImporteIRPF.ReadOnly = True
        Me.TxtImporteIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Size = New System.Drawing.Size(93, 20)
        Me.TxtImporteIRPF.TabIndex = 19
        Me.TxtImporteIRPF.TabStop = False
        Me.TxtImporteIRPF.Text = "0,00"
        Me.TxtImporteIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.LblImporteIRPF.Location = New System.Drawing.Point(918, 3)
        Me.LblImporteIRPF.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteIRPF.Name = "LblImporteIRPF"
        Me.LblImporteIRPF.Size = New System.Drawing.Size(93, 18)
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
        Me.TxtImpRappel.Location = New System.Drawing.Point(314, 21)
        Me.TxtImpRappel.Margin = New System.Windows.Forms.Padding(0)
    End Sub
End Class
End Namespace
