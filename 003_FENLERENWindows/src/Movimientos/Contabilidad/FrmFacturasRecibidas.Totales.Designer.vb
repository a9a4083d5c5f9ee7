Imports Pribeza.WinForms


Namespace Movimientos.Contabilidad
Partial Class FrmFacturasRecibidas
    Inherits FENLEREN.Windows.Components.BaseWindow

	Private Sub InitializeComponentPart3()
        '
        'ClNoDeducible
        '
        Me.ClNoDeducible.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClNoDeducible.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClNoDeducible.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNoDeducible.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClNoDeducible.Name = "ClNoDeducible"
        Me.ClNoDeducible.ShowSummaryCell = True
        Dim Decimalcell97 As New Pribeza.WinForms.DgvNumericCell
        Decimalcell97.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        Decimalcell97.Decimals = CType(2, Byte)
        Decimalcell97.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Decimalcell97.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Decimalcell97.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Decimalcell97.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Decimalcell97.ShowButton = False
        Me.ClNoDeducible.SummaryCell = Decimalcell97
        Me.ClNoDeducible.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.TopRight
        Me.ClNoDeducible.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNoDeducible.SummaryCellStyle.Font = Nothing
        Me.ClNoDeducible.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNoDeducible.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNoDeducible.ToolTipText = "Importe del descuento por Rappel." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en esta columna" &
    " debe estar incluido en el importe del IVA."
        Me.ClNoDeducible.Width = 80
        '
        'ClPortes
        '
        Me.ClPortes.ButtonImage = Nothing
        Me.ClPortes.ColumnTitle = "Portes"
        Me.ClPortes.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPortes.DataBaseField = "Portes"
        Me.ClPortes.Decimals = CType(2, Byte)
        Me.ClPortes.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.TopRight
        Me.ClPortes.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClPortes.DefaultCellStyle.Font = Nothing
        Me.ClPortes.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPortes.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPortes.FillWeight = CType(100, Byte)
        Me.ClPortes.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClPortes.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClPortes.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPortes.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClPortes.Name = "ClPortes"
        Me.ClPortes.ShowSummaryCell = True
        Dim Decimalcell98 As New Pribeza.WinForms.DgvNumericCell
        Decimalcell98.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        Decimalcell98.Decimals = CType(2, Byte)
        Decimalcell98.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Decimalcell98.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Decimalcell98.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Decimalcell98.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Decimalcell98.ShowButton = False
        Me.ClPortes.SummaryCell = Decimalcell98
        Me.ClPortes.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.TopRight
        Me.ClPortes.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPortes.SummaryCellStyle.Font = Nothing
        Me.ClPortes.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPortes.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPortes.ToolTipText = "Importe de los portes (coste del transporte)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en esta" & _
    " columna debe estar incluido en la base imponible."
        Me.ClPortes.Width = 80
        '
        'ClDtoPp
        '
        Me.ClDtoPp.ButtonImage = Nothing
        Me.ClDtoPp.ColumnTitle = "Dto. P.p."
        Me.ClDtoPp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDtoPp.DataBaseField = "DtoPp"
        Me.ClDtoPp.Decimals = CType(2, Byte)
        Me.ClDtoPp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.TopRight
        Me.ClDtoPp.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClDtoPp.DefaultCellStyle.Font = Nothing
        Me.ClDtoPp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtoPp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtoPp.FillWeight = CType(100, Byte)
        Me.ClDtoPp.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDtoPp.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDtoPp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDtoPp.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClDtoPp.Name = "ClDtoPp"
        Me.ClDtoPp.ShowSummaryCell = True
        Dim Decimalcell99 As New Pribeza.WinForms.DgvNumericCell
        Decimalcell99.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        Decimalcell99.Decimals = CType(2, Byte)
        Decimalcell99.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Decimalcell99.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Decimalcell99.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Decimalcell99.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Decimalcell99.ShowButton = False
        Me.ClDtoPp.SummaryCell = Decimalcell99
        Me.ClDtoPp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.TopRight
        Me.ClDtoPp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtoPp.SummaryCellStyle.Font = Nothing
        Me.ClDtoPp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtoPp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtoPp.ToolTipText = "Importe del descuento por pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en esta columna" &
    " debe estar incluido en la base imponible."
        Me.ClDtoPp.Width = 80
        '
        'ClCCoste
        '
        Me.ClCCoste.AutoFill = True
        Me.ClCCoste.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCCoste.ColumnTitle = "CCoste"
        Me.ClCCoste.DataBaseField = "CCoste"
        Me.ClCCoste.DataTable = Me.TCCoste
        Me.ClCCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.Font = Nothing
        Me.ClCCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.FillWeight = CType(100, Byte)
        Me.ClCCoste.MaxLenght = 4
        Me.ClCCoste.Name = "ClCCoste"
        Me.ClCCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.ClCCoste.ShowButton = True
        Dim Stringcell55 As New Pribeza.WinForms.DGVTextBoxCell
        Stringcell55.DataTable = Nothing
        Stringcell55.DataValue = ""
        Stringcell55.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Stringcell55.ShowButton = False
        Me.ClCCoste.SummaryCell = Stringcell55
        Me.ClCCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.Font = Nothing
        Me.ClCCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.ToolTipText = "Centro de coste que se aplicará en el asiento al contabilizar la factura."
        Me.ClCCoste.Width = 70
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.QuickMaxRegisters = CType(30, Short)
        Me.TCCoste.TableName = "CCoste"
        '
        'TDetalleFacturas
        '
        Me.TDetalleFacturas.MaxIdLenght = CType(10, Byte)
        Me.TDetalleFacturas.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleFacturas.TableName = "DetalleFacturasRecibidas"
        '
        'Row04
        '
        Me.Row04.ColumnCount = 10
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.Controls.Add(Me.CmdShowAsiento2, 1, 1)
        Me.Row04.Controls.Add(Me.CmbPeriodo, 3, 1)
        Me.Row04.Controls.Add(Me.LblAsiento, 0, 0)
        Me.Row04.Controls.Add(Me.TxtAsiento, 0, 1)
        Me.Row04.Controls.Add(Me.LblLiquidacion, 2, 0)
        Me.Row04.Controls.Add(Me.TxtLiquidacion, 2, 1)
        Me.Row04.Controls.Add(Me.LblSII, 4, 0)
        Me.Row04.Controls.Add(Me.TxtSII, 4, 1)
        Me.Row04.Controls.Add(Me.LblTotal, 9, 0)
        Me.Row04.Controls.Add(Me.TxtTotal, 9, 1)
        Me.Row04.Controls.Add(Me.LblSuplidos, 8, 0)
        Me.Row04.Controls.Add(Me.TxtSuplidos, 8, 1)
        Me.Row04.Controls.Add(Me.LblAranceles, 7, 0)
        Me.Row04.Controls.Add(Me.TxtAranceles, 7, 1)
        Me.Row04.Controls.Add(Me.TableLayoutPanel1, 5, 1)
        Me.Row04.Controls.Add(Me.LblInmueble, 5, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 278)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(987, 47)
        Me.Row04.TabIndex = 3
        '
        'CmdShowAsiento2
        '
        Me.CmdShowAsiento2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdShowAsiento2.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView_16x16
        Me.CmdShowAsiento2.Location = New System.Drawing.Point(121, 24)
        Me.CmdShowAsiento2.Margin = New System.Windows.Forms.Padding(1, 4, 3, 2)
        Me.CmdShowAsiento2.Name = "CmdShowAsiento2"
        Me.CmdShowAsiento2.Size = New System.Drawing.Size(21, 21)
        Me.CmdShowAsiento2.TabIndex = 13
        Me.CmdShowAsiento2.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdShowAsiento2, "Abre el asiento relacionado en una nueva ventana")
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsiento.Location = New System.Drawing.Point(3, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(114, 20)
        Me.LblAsiento.TabIndex = 0
        Me.LblAsiento.Text = "Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento
        '
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAsiento.DataBaseField = "NumeroAsiento"
        Me.TxtAsiento.DataBaseValue = ""
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Location = New System.Drawing.Point(3, 23)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnly = True
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAsiento.RelatedForm = GetType(FrmAsientos)
        Me.TxtAsiento.RelatedTable = Nothing
        Me.TxtAsiento.Size = New System.Drawing.Size(114, 20)
        Me.TxtAsiento.TabIndex = 1
        Me.TxtAsiento.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Número de asiento en el que se ha contabilizado la factura")
        '
        'LblLiquidacion
        '
        Me.LblLiquidacion.AutoSize = True
        Me.LblLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.Row04.SetColumnSpan(Me.LblLiquidacion, 2)
        Me.LblLiquidacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLiquidacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLiquidacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLiquidacion.Location = New System.Drawing.Point(148, 0)
        Me.LblLiquidacion.Name = "LblLiquidacion"
        Me.LblLiquidacion.Size = New System.Drawing.Size(194, 20)
        Me.LblLiquidacion.TabIndex = 2
        Me.LblLiquidacion.Text = "Liquidación"
        Me.LblLiquidacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtLiquidacion
        '
        Me.TxtLiquidacion.AutoFill = True
        Me.TxtLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtLiquidacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLiquidacion.DataBaseField = "IdModelo303"
        Me.TxtLiquidacion.DataBaseValue = ""
        Me.TxtLiquidacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLiquidacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtLiquidacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLiquidacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLiquidacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLiquidacion.Location = New System.Drawing.Point(148, 23)
        Me.TxtLiquidacion.MaxLength = 4
        Me.TxtLiquidacion.Name = "TxtLiquidacion"
        Me.TxtLiquidacion.ReadOnly = True
        Me.TxtLiquidacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Dim Fieldrelation45 As New Pribeza.WinForms.FieldRelation
        Fieldrelation45.FieldName = "Periodo"
        Fieldrelation45.RelatedControl = Me.CmbPeriodo
        Me.TxtLiquidacion.RelatedFields.Add(Fieldrelation45)
        Me.TxtLiquidacion.RelatedForm = Nothing
        Me.TxtLiquidacion.RelatedTable = Me.TMod303Lite
        Me.TxtLiquidacion.Size = New System.Drawing.Size(44, 20)
        Me.TxtLiquidacion.TabIndex = 3
        Me.TxtLiquidacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtLiquidacion, "Período de liquidación de la factura")
        '
        'TMod303Lite
        '
        Me.TMod303Lite.MaxIdLenght = CType(4, Byte)
        Me.TMod303Lite.QuickMaxRegisters = CType(30, Short)
        Me.TMod303Lite.TableName = "Modelo303"
        '
        'LblSII
        '
        Me.LblSII.AutoSize = True
        Me.LblSII.BackColor = System.Drawing.SystemColors.Control
        Me.LblSII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSII.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSII.Location = New System.Drawing.Point(348, 0)
        Me.LblSII.Name = "LblSII"
        Me.LblSII.Size = New System.Drawing.Size(84, 20)
        Me.LblSII.TabIndex = 5
        Me.LblSII.Text = "SII"
        Me.LblSII.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSII
        '
        Me.TxtSII.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSII.DataBaseField = Nothing
        Me.TxtSII.DataBaseValue = ""
        Me.TxtSII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSII.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSII.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSII.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSII.Location = New System.Drawing.Point(348, 23)
        Me.TxtSII.Name = "TxtSII"
        Me.TxtSII.ReadOnly = True
        Me.TxtSII.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSII.RelatedForm = Nothing
        Me.TxtSII.RelatedTable = Nothing
        Me.TxtSII.Size = New System.Drawing.Size(84, 20)
        Me.TxtSII.TabIndex = 6
        Me.TxtSII.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtSII, "Número de registro de la factura en el SII" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Suministro de Informaci" & _
        "ón Inmediata)")
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.BackColor = System.Drawing.SystemColors.Control
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTotal.Location = New System.Drawing.Point(870, 0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(114, 20)
        Me.LblTotal.TabIndex = 11
        Me.LblTotal.Text = "Importe TOTAL"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTotal.DataBaseField = "ImporteTotal"
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.Location = New System.Drawing.Point(870, 23)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTotal.Size = New System.Drawing.Size(114, 20)
        Me.TxtTotal.TabIndex = 12
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotal.ThemeEnabled = False
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblSuplidos
        '
        Me.LblSuplidos.AutoSize = True
        Me.LblSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSuplidos.Location = New System.Drawing.Point(770, 0)
        Me.LblSuplidos.Name = "LblSuplidos"
        Me.LblSuplidos.Size = New System.Drawing.Size(94, 20)
        Me.LblSuplidos.TabIndex = 9
        Me.LblSuplidos.Text = "Suplidos"
        Me.LblSuplidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSuplidos
        '
        Me.TxtSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSuplidos.DataBaseField = "Suplidos"
        Me.TxtSuplidos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtSuplidos.Decimals = CType(2, Byte)
        Me.TxtSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSuplidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSuplidos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtSuplidos.Location = New System.Drawing.Point(770, 23)
        Me.TxtSuplidos.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtSuplidos.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtSuplidos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSuplidos.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtSuplidos.Name = "TxtSuplidos"
        Me.TxtSuplidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSuplidos.Size = New System.Drawing.Size(94, 20)
        Me.TxtSuplidos.TabIndex = 10
        Me.TxtSuplidos.TabStop = False
        Me.TxtSuplidos.Text = "0,00"
        Me.TxtSuplidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSuplidos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblAranceles
        '
        Me.LblAranceles.AutoSize = True
        Me.LblAranceles.BackColor = System.Drawing.SystemColors.Control
        Me.LblAranceles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAranceles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAranceles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAranceles.Location = New System.Drawing.Point(670, 0)
        Me.LblAranceles.Name = "LblAranceles"
        Me.LblAranceles.Size = New System.Drawing.Size(94, 20)
        Me.LblAranceles.TabIndex = 7
        Me.LblAranceles.Text = "Aranceles"
        Me.LblAranceles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAranceles.Visible = False
        '
        'TxtAranceles
        '
        Me.TxtAranceles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAranceles.DataBaseField = "Aranceles"
        Me.TxtAranceles.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtAranceles.Decimals = CType(2, Byte)
        Me.TxtAranceles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAranceles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAranceles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAranceles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAranceles.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtAranceles.Location = New System.Drawing.Point(670, 23)
        Me.TxtAranceles.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtAranceles.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtAranceles.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtAranceles.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtAranceles.Name = "TxtAranceles"
        Me.TxtAranceles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAranceles.Size = New System.Drawing.Size(94, 20)
        Me.TxtAranceles.TabIndex = 8
        Me.TxtAranceles.TabStop = False
        Me.TxtAranceles.Text = "0,00"
        Me.TxtAranceles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAranceles.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtAranceles.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmdSearchInmueble, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtInmueble, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(435, 20)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(120, 27)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'CmdSearchInmueble
        '
        Me.CmdSearchInmueble.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchInmueble.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchInmueble.Location = New System.Drawing.Point(96, 4)
        Me.CmdSearchInmueble.Margin = New System.Windows.Forms.Padding(1, 4, 3, 2)
        Me.CmdSearchInmueble.Name = "CmdSearchInmueble"
        Me.CmdSearchInmueble.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchInmueble.TabIndex = 14
        Me.CmdSearchInmueble.TextBox = Me.TxtInmueble
        Me.MainToolTip.SetToolTip(Me.CmdSearchInmueble, "Busqueda de Inmuebles")
        Me.CmdSearchInmueble.Visible = False
        '
        'TxtInmueble
        '
        Me.TxtInmueble.AutoFill = True
        Me.TxtInmueble.BackColor = System.Drawing.SystemColors.Control
        Me.TxtInmueble.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInmueble.DataBaseField = "Inmueble"
        Me.TxtInmueble.DataBaseValue = ""
        Me.TxtInmueble.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtInmueble.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtInmueble.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtInmueble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInmueble.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtInmueble.Location = New System.Drawing.Point(3, 3)
        Me.TxtInmueble.MaxLength = 6
        Me.TxtInmueble.Name = "TxtInmueble"
        Me.TxtInmueble.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtInmueble.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmInmuebles)
        Me.TxtInmueble.RelatedTable = Me.TInmuebles
        Me.TxtInmueble.Size = New System.Drawing.Size(89, 20)
        Me.TxtInmueble.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtInmueble, "Número de Inmueble asociado a la factura")
        Me.TxtInmueble.Visible = False
        '
        'TInmuebles
        '
        Me.TInmuebles.MaxIdLenght = CType(6, Byte)
        Me.TInmuebles.QuickMaxRegisters = CType(30, Short)
        Me.TInmuebles.TableName = "Inmuebles"
        '
        'LblInmueble
        '
        Me.LblInmueble.AutoSize = True
        Me.LblInmueble.BackColor = System.Drawing.SystemColors.Control
        Me.LblInmueble.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblInmueble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInmueble.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblInmueble.Location = New System.Drawing.Point(438, 0)
        Me.LblInmueble.Name = "LblInmueble"
        Me.LblInmueble.Size = New System.Drawing.Size(114, 20)
        Me.LblInmueble.TabIndex = 15
        Me.LblInmueble.Text = "Inmueble"
        Me.LblInmueble.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblInmueble.Visible = False
        '
        'LblApuntes
        '
        Me.LblApuntes.AutoSize = True
        Me.LblApuntes.BackColor = System.Drawing.Color.LightGreen
        Me.LblApuntes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblApuntes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApuntes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblApuntes.ForeColor = System.Drawing.Color.Navy
        Me.LblApuntes.Location = New System.Drawing.Point(3, 325)
        Me.LblApuntes.Name = "LblApuntes"
        Me.LblApuntes.Size = New System.Drawing.Size(981, 20)
        Me.LblApuntes.TabIndex = 4
        Me.LblApuntes.Text = "Lista de los últimos apuntes realizados"
        Me.LblApuntes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstApuntes
        '
        Me.LstApuntes.AllowRemove = False
        Me.LstApuntes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRecentNumRec, Me.ClRecentNumFra, Me.ClRecentFecha, Me.ClRecentFechaValor, Me.ClRecentTipoProveedor, Me.ClRecentProveedor, Me.ClRecentNombreFiscal, Me.ClRecentBase, Me.ClRecentIva, Me.ClRecentReq, Me.ClRecentTotal, Me.ClRecentAsiento, Me.ClRecentComentario})
        Me.LstApuntes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstApuntes.FullRowSelect = True
        Me.LstApuntes.HideSelection = False
        Me.LstApuntes.Location = New System.Drawing.Point(3, 348)
        Me.LstApuntes.Name = "LstApuntes"
        Me.LstApuntes.Size = New System.Drawing.Size(981, 170)
        Me.LstApuntes.TabIndex = 5
        Me.LstApuntes.TabStop = False
        Me.LstApuntes.UseCompatibleStateImageBehavior = False
        Me.LstApuntes.View = System.Windows.Forms.View.Details
        Me.LstApuntes.VirtualMode = True
        '
        'ClRecentNumRec
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNumRec, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNumRec, "String")
        Me.ClRecentNumRec.Text = "Nº Recepción"
        '
        'ClRecentNumFra
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNumFra, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNumFra, "String")
        Me.ClRecentNumFra.Text = "Nº Factura"
        '
        'ClRecentFecha
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentFecha, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentFecha, "DateTime")
        Me.ClRecentFecha.Text = "Fecha Factura"
        '
        'ClRecentFechaValor
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentFechaValor, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentFechaValor, "DateTime")
        Me.ClRecentFechaValor.Text = "Fecha Valor"
        '
        'ClRecentTipoProveedor
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentTipoProveedor, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentTipoProveedor, "String")
        Me.ClRecentTipoProveedor.Text = "Tipo"
        '
        'ClRecentProveedor
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentProveedor, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentProveedor, "String")
        Me.ClRecentProveedor.Text = "Código"
        '
        'ClRecentNombreFiscal
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNombreFiscal, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNombreFiscal, "String")
        Me.ClRecentNombreFiscal.Text = "Nombre Fiscal"
        '
        'ClRecentBase
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentBase, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentBase, "Decimal")
        Me.ClRecentBase.Text = "Base Imponible"
        Me.ClRecentBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRecentIva
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentIva, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentIva, "Decimal")
        Me.ClRecentIva.Text = "Importe IVA"
        Me.ClRecentIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRecentReq
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentReq, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentReq, "Decimal")
        Me.ClRecentReq.Text = "Importe Recargo"
        Me.ClRecentReq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRecentTotal
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentTotal, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentTotal, "Decimal")
        Me.ClRecentTotal.Text = "Importe Total"
        Me.ClRecentTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRecentAsiento
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentAsiento, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentAsiento, "String")
        Me.ClRecentAsiento.Text = "Nº Asiento"
        '
        'ClRecentComentario
        '
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentComentario, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentComentario, "String")
        Me.ClRecentComentario.Text = "Comentario"
        '
        'TbpDatos
        '
        Me.TbpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatos.Controls.Add(Me.Row20)
        Me.TbpDatos.Location = New System.Drawing.Point(4, 22)
        Me.TbpDatos.Name = "TbpDatos"
        Me.TbpDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDatos.Size = New System.Drawing.Size(993, 527)
        Me.TbpDatos.TabIndex = 1
        Me.TbpDatos.Text = "Datos adicionales"
        '
        'Row20
        '
        Me.Row20.ColumnCount = 2
        Me.Row20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row20.Controls.Add(Me.DgvAsiento, 0, 6)
        Me.Row20.Controls.Add(Me.Row24, 0, 5)
        Me.Row20.Controls.Add(Me.Row21, 0, 1)
        Me.Row20.Controls.Add(Me.Row22, 0, 2)
        Me.Row20.Controls.Add(Me.Row23, 0, 3)
        Me.Row20.Controls.Add(Me.LblDatosFiscales, 0, 0)
        Me.Row20.Controls.Add(Me.LblAsientoContable, 0, 4)
        Me.Row20.Controls.Add(Me.LblReciboPago, 0, 7)
        Me.Row20.Controls.Add(Me.LstRecibosPago, 0, 8)
        Me.Row20.Controls.Add(Me.LblDocumentosOrigen, 1, 7)
        Me.Row20.Controls.Add(Me.LstDocumentosOrigen, 1, 8)
        Me.Row20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row20.Location = New System.Drawing.Point(3, 3)
        Me.Row20.Margin = New System.Windows.Forms.Padding(0)
        Me.Row20.Name = "Row20"
        Me.Row20.RowCount = 9
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row20.Size = New System.Drawing.Size(987, 521)
        Me.Row20.TabIndex = 0
        '
        'DgvAsiento
        '
        Me.DgvAsiento.AllowUserToAddRows = False
        Me.DgvAsiento.AllowUserToDeleteRows = False
        Me.DgvAsiento.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvAsiento.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvAsiento.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvAsiento.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvAsiento.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvAsiento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvAsiento.Columns.Add(Me.ClCuenta)
        Me.DgvAsiento.Columns.Add(Me.ClNombreCuenta)
        Me.DgvAsiento.Columns.Add(Me.ClComentario)
        Me.DgvAsiento.Columns.Add(Me.ClCodigoCc)
        Me.DgvAsiento.Columns.Add(Me.ClNombreCcoste)
        Me.DgvAsiento.Columns.Add(Me.ClDebe)
        Me.DgvAsiento.Columns.Add(Me.ClHaber)
        Me.Row20.SetColumnSpan(Me.DgvAsiento, 2)
        Me.DgvAsiento.DataTable = Nothing
        Me.DgvAsiento.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvAsiento.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvAsiento.DefaultCellStyle.Font = Nothing
        Me.DgvAsiento.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvAsiento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAsiento.EditorValue = Nothing
        Me.DgvAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvAsiento.Location = New System.Drawing.Point(3, 219)
        Me.DgvAsiento.MarkFormAsModified = False
        Me.DgvAsiento.Name = "DgvAsiento"
        Me.DgvAsiento.ReadOnly = True
        Me.DgvAsiento.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.DgvAsiento.RowsDefaultCellStyle.Font = Nothing
        Me.DgvAsiento.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvAsiento.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvAsiento.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvAsiento.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Double
        Me.DgvAsiento.RowsEditingCellStyle.Font = Nothing
        Me.DgvAsiento.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvAsiento.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvAsiento.Size = New System.Drawing.Size(981, 129)
        Me.DgvAsiento.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvAsiento.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvAsiento.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvAsiento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvAsiento.TabIndex = 6
        Me.DgvAsiento.ThemeEnabled = False
        '
        'ClCuenta
        '
        Me.ClCuenta.AutoFill = True
        Me.ClCuenta.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCuenta.ColumnTitle = "Cuenta Contable"
        Me.ClCuenta.DataBaseField = "Cuenta"
        Me.ClCuenta.DataTable = Nothing
        Me.ClCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.Font = Nothing
        Me.ClCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.FillWeight = CType(100, Byte)
        Me.ClCuenta.IsRequired = True
        Me.ClCuenta.MaxLenght = 12
        Me.ClCuenta.Name = "ClCuenta"
        Me.ClCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCuenta.ReadOnly = True
        Dim Fieldrelation95 As New Pribeza.WinForms.DGVColumnFieldRelation
        Fieldrelation95.FieldName = "Nombre"
        Fieldrelation95.RelatedColumn = Me.ClNombreCuenta
        Me.ClCuenta.RelatedFields.Add(Fieldrelation95)
        Me.ClCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.ClCuenta.ShowButton = True
        Dim Stringcell56 As New Pribeza.WinForms.DGVTextBoxCell
        Stringcell56.DataTable = Nothing
        Stringcell56.DataValue = ""
        Stringcell56.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Stringcell56.ShowButton = False
        Me.ClCuenta.SummaryCell = Stringcell56
        Me.ClCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.Font = Nothing
        Me.ClCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.ToolTipText = "Cuenta contable a la que se envía el saldo"
        Me.ClCuenta.Width = 120
        '
        'ClComentario
        '
        Me.ClComentario.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ClComentario.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ClComentario.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClComentario.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClComentario.ColumnTitle = "Comentario"
        Me.ClComentario.DataBaseField = "Comentario"
        Me.ClComentario.DataTable = Nothing
        Me.ClComentario.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.Font = Nothing
        Me.ClComentario.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.FillWeight = CType(45, Byte)
        Me.ClComentario.MaxLenght = 200
        Me.ClComentario.MinimumWidth = 200
        Me.ClComentario.Name = "ClComentario"
        Me.ClComentario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentario.ReadOnly = True
        Me.ClComentario.RelatedForm = Nothing
        Me.ClComentario.ShowButton = True
        Dim Stringcell57 As New Pribeza.WinForms.DGVTextBoxCell
        Stringcell57.DataTable = Nothing
        Stringcell57.DataValue = ""
        Stringcell57.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Stringcell57.ShowButton = False
        Me.ClComentario.SummaryCell = Stringcell57
        Me.ClComentario.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.Font = Nothing
        Me.ClComentario.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.ToolTipText = "Comentario para describir el motivo del apunte contable"
        Me.ClComentario.Width = 269
        '
        'ClCodigoCc
        '
        Me.ClCodigoCc.AutoFill = True
        Me.ClCodigoCc.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClCodigoCc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCodigoCc.ColumnTitle = "C,Coste"
        Me.ClCodigoCc.DataBaseField = "Ccoste"
        Me.ClCodigoCc.DataTable = Me.TCCoste
        Me.ClCodigoCc.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodigoCc.DefaultCellStyle.Font = Nothing
        Me.ClCodigoCc.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodigoCc.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodigoCc.FillWeight = CType(100, Byte)
        Me.ClCodigoCc.MaxLenght = 4
        Me.ClCodigoCc.Name = "ClCodigoCc"
        Me.ClCodigoCc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCodigoCc.ReadOnly = True
        Dim Fieldrelation96 As New Pribeza.WinForms.DGVColumnFieldRelation
        Fieldrelation96.FieldName = "Nombre"
        Fieldrelation96.RelatedColumn = Me.ClNombreCcoste
        Me.ClCodigoCc.RelatedFields.Add(Fieldrelation96)
        Me.ClCodigoCc.RelatedForm = Nothing
        Me.ClCodigoCc.ShowButton = True
        Dim Stringcell58 As New Pribeza.WinForms.DGVTextBoxCell
        Stringcell58.DataTable = Nothing
        Stringcell58.DataValue = ""
        Stringcell58.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Stringcell58.ShowButton = False
        Me.ClCodigoCc.SummaryCell = Stringcell58
        Me.ClCodigoCc.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodigoCc.SummaryCellStyle.Font = Nothing
        Me.ClCodigoCc.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodigoCc.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodigoCc.ToolTipText = "Centro de coste para contabilidad analítica"
        Me.ClCodigoCc.Width = 80
        '
        'ClDebe
        '
        Me.ClDebe.ButtonImage = Nothing
        Me.ClDebe.ColumnTitle = "Debe"
        Me.ClDebe.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDebe.DataBaseField = "Debe"
        Me.ClDebe.Decimals = CType(2, Byte)
        Me.ClDebe.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.TopRight
        Me.ClDebe.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.Font = Nothing
        Me.ClDebe.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.FillWeight = CType(100, Byte)
        Me.ClDebe.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDebe.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDebe.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDebe.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClDebe.Name = "ClDebe"
        Me.ClDebe.ReadOnly = True
    End Sub


End Class
End Namespace
